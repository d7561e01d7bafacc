Option Strict Off
Option Explicit On

Imports System.Xml


Partial Module stuff
    '=========================================================================================================================================
    Public Sub ShowStatsHTML(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser,
                             ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox)
        ' 1.2.2
        Dim I As Short
        ' Player number for the current pass of a loop; 0 means the slot holds no player, and that
        ' row is skipped.
        Dim ActualPlayer As Short
        Dim elem As XmlElement
        ' Accumulates every table in the page body; it is joined with tmpHTML and strEnd only at
        ' the end, so the three parts can be built in any order.
        Dim tmpBody As String = ""
        Dim tmpHTML, strEnd As String
        Dim tmp As String = ""
        Dim lgndPos As String = ""
        Dim plat(50) As Integer
        Dim pfld(50) As Integer
        Dim success As Boolean = False
        Dim OPS As Single
        Dim X As Integer
        ' The file number is reserved once here and reused by every attempt of the write loop at
        ' the end. Each attempt closes it before reopening it.
        Dim f2 As Short = FreeFile()
        ' Pitching, Batting and Temp are 0..400, which is 401 elements. The Array.Copy calls below
        ' copy exactly 401, so resizing one array means resizing all three and the copy counts.
        Dim Pitching(400) As Integer
        Dim Batting(400) As Integer
        Dim Temp(400) As Integer
        ' HitIBIP and HitIBAB receive the team-level GetStat result used only for the heading; the
        ' later team totals go into Pitching and Batting instead.
        Dim HitIBIP(400) As Integer
        Dim HitIBAB(400) As Integer
        ' Per-pitcher divisor for the OBA column, recomputed for each row and again for the totals
        ' row.
        Dim REVE As Integer = 0
        Dim Ip As Single = 0
        ' Declared Integer because it holds only the summed counts; the division by Ip happens
        ' later in floating point.
        Dim WHIP As Integer = 0
        Dim recCnt As Integer = 0

        ' Team-level call (first argument True, team record instead of a player, empty initials).
        ' It fills HitIBIP so the heading can show slots &H51 and &H52, the same slots the
        ' pitching table labels W and L.
        Call GetStat(True, TeamCurrentRecord, HitIBIP, HitIBAB, "")
        '   build start of HTML file
        tmpHTML = "<HTML>" & vbCrLf & "<TITLE>" &
            xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " &
            xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim &
            "</TITLE>" & vbCrLf &
            "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf &
            "<script src='sorttable.js'></script>" &
            "</HEAD>" & vbCrLf
        ' Closing tags are kept apart so they can be appended after the body has been fully
        ' assembled.
        strEnd = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        ' The BODY tag goes on the head part, not on tmpBody, so tmpBody holds only table markup.
        tmpHTML = tmpHTML & "<BODY>"

        '    Batters
        tmpBody = tmpBody &
            "<H4>" &
            xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim &
            " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim &
            " (" & HitIBIP(&H51).ToString & "-" & HitIBIP(&H52).ToString & ")</H4>" & vbCrLf

        ' Batting table. The header cells added below must stay in the same order as the TD cells
        ' in the row loop and in the totals row, because nothing ties a value to its column except
        ' position.
        tmpBody = tmpBody & "<p>" & vbCrLf
        tmpBody = tmpBody & "<table class='sortable' width='95%'>" & vbCrLf
        tmpBody = tmpBody & "<thead>" & vbCrLf
        tmpBody = tmpBody & "<tr>" & vbCrLf
        ' The first column gets the extra arguments 3 and 0; the same 3 is passed for the name
        ' cell in each row and for the Totals cell.
        tmpBody = tmpBody & Th("Player", 3, 0)
        tmpBody = tmpBody & Th("G", 0, 0)
        tmpBody = tmpBody & Th("GS", 0, 0)
        tmpBody = tmpBody & Th("AB", 0, 0)
        tmpBody = tmpBody & Th("R", 0, 0)
        tmpBody = tmpBody & Th("H", 0, 0)
        tmpBody = tmpBody & Th("TB", 0, 0)
        tmpBody = tmpBody & Th("DO", 0, 0)
        tmpBody = tmpBody & Th("TR", 0, 0)
        tmpBody = tmpBody & Th("HR", 0, 0)
        tmpBody = tmpBody & Th("RBI", 0, 0)
        tmpBody = tmpBody & Th("BB", 0, 0)
        tmpBody = tmpBody & Th("IBB", 0, 0)
        tmpBody = tmpBody & Th("SO", 0, 0)
        tmpBody = tmpBody & Th("HBP", 0, 0)
        tmpBody = tmpBody & Th("SH", 0, 0)
        tmpBody = tmpBody & Th("SF", 0, 0)
        tmpBody = tmpBody & Th("GDP", 0, 0)
        tmpBody = tmpBody & Th("SB", 0, 0)
        tmpBody = tmpBody & Th("CS", 0, 0)
        tmpBody = tmpBody & Th("Avg", 0, 0)
        tmpBody = tmpBody & Th("OBP", 0, 0)
        tmpBody = tmpBody & Th("SLG", 0, 0)
        tmpBody = tmpBody & Th("OPS", 0, 0)
        tmpBody = tmpBody & "</tr>" & vbCrLf
        ' Rows are appended straight after thead with no explicit tbody; the totals later go in a
        ' tfoot so they stay apart from the player rows the sortable script works on.
        tmpBody = tmpBody & "</thead>" & vbCrLf
        ' chk3 scans every player number up to PlayerLast; otherwise only positions 1 to 100 are
        ' tried. The same recCnt bounds all three loops.
        If chk3.Checked Then
            recCnt = PlayerLast
        Else
            recCnt = 100
        End If
        ' The bar is reused by the batting, pitching and fielding loops, so it fills from 1 to
        ' recCnt three times.
        pb.Maximum = recCnt
        For I = 1 To recCnt
            ' Lets the form repaint the progress bar and stay responsive during a long build.
            Application.DoEvents()
            pb.Value = I
            ' Reset so that a value left over from the previous pass can never leak into this one.
            ActualPlayer = 0
            If chk2.Checked Or chk3.Checked Then
                ' XPath positions start at 1, which is why the loop starts at 1 and not 0.
                elem = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & I & "]/" & TeamInitials(TeamCurrentRecord)), XmlElement)
                If elem IsNot Nothing Then
                    ActualPlayer = I
                Else
                    ActualPlayer = 0
                End If
            Else
                ' Val turns blank or non-numeric text into 0, so such entries fall into the
                ' ActualPlayer = 0 skip below.
                ActualPlayer = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord &
                                                                "]/PLAYERS/PLAYER[" & I & "]").InnerText.Trim))
            End If
            '    get name first so we can display later if we need to
            tmp = ExtractLastName(ActualPlayer)

            ' GetStat fills both Pitching and Batting for this player, restricted to the current
            ' team's initials. chk2 then picks which of the two arrays feeds the row through Temp.
            If ActualPlayer <> 0 Then
                GetStat(False, ActualPlayer, Pitching, Batting, TeamInitials(TeamCurrentRecord))
                If chk2.Checked Then
                    Array.Copy(Batting, Temp, 401) ' temp is used as work array
                Else
                    Array.Copy(Pitching, Temp, 401) ' temp is used as work array
                End If
                ' A row is written only when Temp(&H28)+Temp(&H8C) is nonzero. It is then written
                ' when FindPos(ActualPlayer, "1") returns 0, or when chk is checked. VB's And and
                ' Or do not short-circuit, so FindPos runs even when the sum is zero.
                If Temp(&H28) + Temp(&H8C) <> 0 And
                    (FindPos(ActualPlayer, "1") = 0 Or (FindPos(ActualPlayer, "1") <> 0 And chk.Checked)) Then
                    tmpBody = tmpBody & "  <TR>"
                    ' The name cell is "Last, First", and it is the only cell built with TdLeft.
                    tmpBody = tmpBody & TdLeft(ExtractLastName(ActualPlayer) & ", " & ExtractFirstName(ActualPlayer), 3, 0, "left")
                    tmpBody = tmpBody & "<TD>" & Temp(&H47).ToString & "</TD>"  'G
                    tmpBody = tmpBody & "<TD>" & Temp(&H48).ToString & "</TD>"  'GS
                    ' AB is &H28 minus the slots the later columns label bb, hbp, sf and sh, plus
                    ' the same for the block at &H8C. Each stat pair in this table is two slots
                    ' 100 (&H64) apart, and both halves are always summed.
                    tmpBody = tmpBody & "<TD>" & (Temp(&H28) - Temp(&H2C) - Temp(&H2D) - Temp(&H3C) - Temp(&H24) + Temp(&H8C) - Temp(&H90) - Temp(&H91) - Temp(&HA0) - Temp(&H88)).ToString & "</TD>"  'AB
                    tmpBody = tmpBody & "<TD>" & Temp(&H1F).ToString & "</TD>"  'R
                    ' H sums four groups of slots in both halves: &HB-&H13, then the DO slots, the
                    ' TR slots and the HR slots (each group matches the DO, TR and HR columns
                    ' below). The same list is repeated in TB, Avg, OBP, SLG and OPS, so a change
                    ' to it must be made in every copy.
                    tmpBody = tmpBody & "<TD>" & (Temp(&HB) + Temp(&HC) + Temp(&HD) + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) + Temp(&H19) + Temp(&H1B) + Temp(&H1C) + Temp(&H1D) + Temp(&H25) + Temp(&H26) + Temp(&H27) + Temp(&H2F) + Temp(&H30) + Temp(&H31) + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) + Temp(&H7D) + Temp(&H7F) + Temp(&H80) + Temp(&H81) + Temp(&H89) + Temp(&H8A) + Temp(&H8B) + Temp(&H93) + Temp(&H94) + Temp(&H95)).ToString & "</TD>"  'H
                    ' TB weights the same groups 1, 2, 3 and 4. For example, 5 counted in
                    ' &HB-&H13, 2 in the DO slots, 1 in TR and 1 in HR give H = 9 and TB = 5 + 4 +
                    ' 3 + 4 = 16.
                    tmpBody = tmpBody & "<TD>" & CType(Temp(&HB) + Temp(&HC) + Temp(&HD) + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) * 2 + Temp(&H19) * 2 + Temp(&H1B) * 2 + Temp(&H1C) * 2 + Temp(&H1D) * 2 + Temp(&H25) * 3 + Temp(&H26) * 3 + Temp(&H27) * 3 + Temp(&H2F) * 4 + Temp(&H30) * 4 + Temp(&H31) * 4 + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) * 2 + Temp(&H7D) * 2 + Temp(&H7F) * 2 + Temp(&H80) * 2 + Temp(&H81) * 2 + Temp(&H89) * 3 + Temp(&H8A) * 3 + Temp(&H8B) * 3 + Temp(&H93) * 4 + Temp(&H94) * 4 + Temp(&H95) * 4, String) & "</TD>"  'TB
                    tmpBody = tmpBody & "<TD>" & (Temp(&H17) + Temp(&H19) + Temp(&H1B) + Temp(&H1C) + Temp(&H1D) + Temp(&H7B) + Temp(&H7D) + Temp(&H7F) + Temp(&H80) + Temp(&H81)).ToString & "</TD>"  'DO
                    tmpBody = tmpBody & "<TD>" & (Temp(&H25) + Temp(&H26) + Temp(&H27) + Temp(&H89) + Temp(&H8A) + Temp(&H8B)).ToString & "</TD>"  'TR
                    tmpBody = tmpBody & "<TD>" & (Temp(&H2F) + Temp(&H30) + Temp(&H31) + Temp(&H93) + Temp(&H94) + Temp(&H95)).ToString & "</TD>"  'HR
                    ' RBI, BB, IBB, SO, HBP, SH, SF and GDP each add one slot from each half
                    ' (&H32/&H96 and so on).
                    tmpBody = tmpBody & "<TD>" & (Temp(&H32) + Temp(&H96)).ToString & "</TD>"  'RBI
                    tmpBody = tmpBody & "<TD>" & (Temp(&H2C) + Temp(&H90)).ToString & "</TD>"  'bb
                    tmpBody = tmpBody & "<TD>" & (Temp(&H1E) + Temp(&H82)).ToString & "</TD>"  'ibb
                    tmpBody = tmpBody & "<TD>" & (Temp(&H2B) + Temp(&H8F)).ToString & "</TD>"  'so
                    tmpBody = tmpBody & "<TD>" & (Temp(&H2D) + Temp(&H91)).ToString & "</TD>"  'hbp
                    tmpBody = tmpBody & "<TD>" & (Temp(&H24) + Temp(&H88)).ToString & "</TD>"  'sh
                    tmpBody = tmpBody & "<TD>" & (Temp(&H3C) + Temp(&HA0)).ToString & "</TD>"  'sf
                    tmpBody = tmpBody & "<TD>" & (Temp(&H3D) + Temp(&HA1)).ToString & "</TD>"  'gdp
                    ' SB adds &H1A and &H20, which are not 100 apart like the other pairs. CS
                    ' reads the single slot &H22.
                    tmpBody = tmpBody & "<TD>" & (Temp(&H1A) + Temp(&H20)).ToString & "</TD>"  'sb
                    tmpBody = tmpBody & "<TD>" & Temp(&H22).ToString & "</TD>"  'cs
                    ' Avg is H divided by the AB expression from above. Math.Max keeps the divisor
                    ' at least 1, so a row with zero AB shows .000 instead of dividing by zero.
                    ' With H 9 and AB 30 it shows .300.
                    tmpBody = tmpBody & "<TD>" & Format((Temp(&HB) + Temp(&HC) + Temp(&HD) + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) + Temp(&H19) + Temp(&H1B) + Temp(&H1C) + Temp(&H1D) + Temp(&H25) + Temp(&H26) + Temp(&H27) + Temp(&H2F) + Temp(&H30) + Temp(&H31) + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) + Temp(&H7D) + Temp(&H7F) + Temp(&H80) + Temp(&H81) + Temp(&H89) + Temp(&H8A) + Temp(&H8B) + Temp(&H93) + Temp(&H94) + Temp(&H95)) _
                        / Math.Max(1, Temp(&H28) - Temp(&H2C) - Temp(&H2D) - Temp(&H3C) - Temp(&H24) + Temp(&H8C) - Temp(&H90) - Temp(&H91) - Temp(&HA0) - Temp(&H88)), ".000") & "</TD>" 'BA
                    ' OBP adds bb and hbp to H and divides by Temp(&H28)+Temp(&H8C). The filter
                    ' above only lets rows through when that sum is nonzero, so this divisor is
                    ' never zero here.
                    tmpBody = tmpBody & "<TD>" & Format((Temp(&H2C) + Temp(&H90) + Temp(&H2D) + Temp(&H91) + Temp(&HB) + Temp(&HC) + Temp(&HD) + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) + Temp(&H19) + Temp(&H1B) + Temp(&H1C) + Temp(&H1D) + Temp(&H25) + Temp(&H26) + Temp(&H27) + Temp(&H2F) + Temp(&H30) + Temp(&H31) + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) + Temp(&H7D) + Temp(&H7F) + Temp(&H80) + Temp(&H81) + Temp(&H89) + Temp(&H8A) + Temp(&H8B) + Temp(&H93) + Temp(&H94) + Temp(&H95)) _
                        / (Temp(&H28) + Temp(&H8C)), ".000") & "</TD>" 'OBP
                    ' SLG is the TB expression over the same guarded AB divisor. TB 16 over AB 30
                    ' gives .533.
                    tmpBody = tmpBody & "<TD>" & Format((Temp(&HB) + Temp(&HC) + Temp(&HD) + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) * 2 + Temp(&H19) * 2 + Temp(&H1B) * 2 + Temp(&H1C) * 2 + Temp(&H1D) * 2 + Temp(&H25) * 3 + Temp(&H26) * 3 + Temp(&H27) * 3 + Temp(&H2F) * 4 + Temp(&H30) * 4 + Temp(&H31) * 4 + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) * 2 + Temp(&H7D) * 2 + Temp(&H7F) * 2 + Temp(&H80) * 2 + Temp(&H81) * 2 + Temp(&H89) * 3 + Temp(&H8A) * 3 + Temp(&H8B) * 3 + Temp(&H93) * 4 + Temp(&H94) * 4 + Temp(&H95) * 4) _
                             / Math.Max(1, Temp(&H28) - Temp(&H2C) - Temp(&H2D) - Temp(&H3C) - Temp(&H24) + Temp(&H8C) - Temp(&H90) - Temp(&H91) - Temp(&HA0) - Temp(&H88)), ".000") & "</TD>" 'SLG
                    ' OPS is recomputed from the raw slots as OBP plus SLG rather than parsed back
                    ' from the formatted cells. It is held in a Single and rounded only by the
                    ' final Format.
                    OPS = (Temp(&H2C) + Temp(&H90) + Temp(&H2D) + Temp(&H91) + Temp(&HB) + Temp(&HC) + Temp(&HD) _
                        + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) _
                        + Temp(&H19) + Temp(&H1B) + Temp(&H1C) + Temp(&H1D) + Temp(&H25) + Temp(&H26) + Temp(&H27) + Temp(&H2F) + Temp(&H30) + Temp(&H31) + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) + Temp(&H7D) + Temp(&H7F) + Temp(&H80) + Temp(&H81) + Temp(&H89) + Temp(&H8A) + Temp(&H8B) + Temp(&H93) + Temp(&H94) + Temp(&H95)) _
                        / (Temp(&H28) + Temp(&H8C))
                    OPS = OPS + (Temp(&HB) + Temp(&HC) + Temp(&HD) + Temp(&HE) + Temp(&HF) + Temp(&H10) + Temp(&H11) + Temp(&H12) + Temp(&H13) + Temp(&H17) * 2 + Temp(&H19) * 2 + Temp(&H1B) * 2 + Temp(&H1C) * 2 + Temp(&H1D) * 2 + Temp(&H25) * 3 + Temp(&H26) * 3 + Temp(&H27) * 3 + Temp(&H2F) * 4 + Temp(&H30) * 4 + Temp(&H31) * 4 + Temp(&H6F) + Temp(&H70) + Temp(&H71) + Temp(&H72) + Temp(&H73) + Temp(&H74) + Temp(&H75) + Temp(&H76) + Temp(&H77) + Temp(&H7B) * 2 + Temp(&H7D) * 2 + Temp(&H7F) * 2 + Temp(&H80) * 2 + Temp(&H81) * 2 + Temp(&H89) * 3 + Temp(&H8A) * 3 + Temp(&H8B) * 3 + Temp(&H93) * 4 + Temp(&H94) * 4 + Temp(&H95) * 4) _
                        / Math.Max(1, Temp(&H28) - Temp(&H2C) - Temp(&H2D) - Temp(&H3C) - Temp(&H24) + Temp(&H8C) - Temp(&H90) - Temp(&H91) - Temp(&HA0) - Temp(&H88))
                    'OPS
                    tmpBody = tmpBody & "<TD>" & Format(OPS, ".000") & "</TD>"
                    ' Each row ends with a line break so the text in tb stays readable line by
                    ' line.
                    tmpBody = tmpBody & "  </TR>" & vbCrLf
                End If
            End If
        Next I
        ' Team totals overwrite Pitching and Batting. The totals row always reads Pitching,
        ' whatever chk2 selected for the player rows.
        Call GetStat(True, TeamCurrentRecord, Pitching, Batting, "")
        ' The totals row is written only when the OBP divisor is nonzero, which also keeps the OPS
        ' divisor below from being zero.
        If (Pitching(&H28) + Pitching(&H8C)) <> 0 Then
            ' Putting the totals in tfoot keeps them out of the rows the sortable table reorders.
            tmpBody = tmpBody & " <tfoot class='BIG'>"
            tmpBody = tmpBody & "  <TR>"
            ' Every totals cell goes through TdCHighlightB with the highlightgray class. Only the
            ' label cell passes 3, matching the name column.
            tmpBody = tmpBody & TdCHighlightB("Totals", "highlightgray", 3)
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H47).ToString, "highlightgray", 0) 'G
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H48).ToString, "highlightgray", 0) 'GS
            ' Totals repeat each row formula slot for slot, with Pitching in place of Temp.
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H28) - Pitching(&H2C) - Pitching(&H2D) - Pitching(&H3C) - Pitching(&H24) + Pitching(&H8C) - Pitching(&H90) - Pitching(&H91) - Pitching(&HA0) - Pitching(&H88)).ToString, "highlightgray", 0) 'AB
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H1F).ToString, "highlightgray", 0) 'R
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HB) + Pitching(&HC) + Pitching(&HD) + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) + Pitching(&H19) + Pitching(&H1B) + Pitching(&H1C) + Pitching(&H1D) + Pitching(&H25) + Pitching(&H26) + Pitching(&H27) + Pitching(&H2F) + Pitching(&H30) + Pitching(&H31) + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) + Pitching(&H7D) + Pitching(&H7F) + Pitching(&H80) + Pitching(&H81) + Pitching(&H89) + Pitching(&H8A) + Pitching(&H8B) + Pitching(&H93) + Pitching(&H94) + Pitching(&H95)).ToString, "highlightgray", 0) 'H
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HB) + Pitching(&HC) + Pitching(&HD) + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) * 2 + Pitching(&H19) * 2 + Pitching(&H1B) * 2 + Pitching(&H1C) * 2 + Pitching(&H1D) * 2 + Pitching(&H25) * 3 + Pitching(&H26) * 3 + Pitching(&H27) * 3 + Pitching(&H2F) * 4 + Pitching(&H30) * 4 + Pitching(&H31) * 4 + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) * 2 + Pitching(&H7D) * 2 + Pitching(&H7F) * 2 + Pitching(&H80) * 2 + Pitching(&H81) * 2 + Pitching(&H89) * 3 + Pitching(&H8A) * 3 + Pitching(&H8B) * 3 + Pitching(&H93) * 4 + Pitching(&H94) * 4 + Pitching(&H95) * 4).ToString, "highlightgray", 0) 'TB
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H17) + Pitching(&H19) + Pitching(&H1B) + Pitching(&H1C) + Pitching(&H1D) + Pitching(&H7B) + Pitching(&H7D) + Pitching(&H7F) + Pitching(&H80) + Pitching(&H81)).ToString, "highlightgray", 0) 'DO
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H25) + Pitching(&H26) + Pitching(&H27) + Pitching(&H89) + Pitching(&H8A) + Pitching(&H8B)).ToString, "highlightgray", 0) 'TR
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H2F) + Pitching(&H30) + Pitching(&H31) + Pitching(&H93) + Pitching(&H94) + Pitching(&H95)).ToString, "highlightgray", 0) 'HR
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H32) + Pitching(&H96)).ToString, "highlightgray", 0) 'RBI
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H2C) + Pitching(&H90)).ToString, "highlightgray", 0) 'bb
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H1E) + Pitching(&H82)).ToString, "highlightgray", 0) 'ibb
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H2B) + Pitching(&H8F)).ToString, "highlightgray", 0) 'so
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H2D) + Pitching(&H91)).ToString, "highlightgray", 0) 'hbp
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H24) + Pitching(&H88)).ToString, "highlightgray", 0) 'sh
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H3C) + Pitching(&HA0)).ToString, "highlightgray", 0) 'sf
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H3D) + Pitching(&HA1)).ToString, "highlightgray", 0) 'gdp
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H20) + Pitching(&H1A)).ToString, "highlightgray", 0) 'sb
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H22).ToString, "highlightgray", 0) 'cs
            ' Unlike the row version, these BA and SLG totals divide by the AB expression without
            ' Math.Max.
            tmpBody = tmpBody & TdCHighlightB(Format((Pitching(&HB) + Pitching(&HC) + Pitching(&HD) + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) + Pitching(&H19) + Pitching(&H1B) + Pitching(&H1C) + Pitching(&H1D) + Pitching(&H25) + Pitching(&H26) + Pitching(&H27) + Pitching(&H2F) + Pitching(&H30) + Pitching(&H31) + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) + Pitching(&H7D) + Pitching(&H7F) + Pitching(&H80) + Pitching(&H81) + Pitching(&H89) + Pitching(&H8A) + Pitching(&H8B) + Pitching(&H93) + Pitching(&H94) + Pitching(&H95)) _
                / (Pitching(&H28) - Pitching(&H2C) - Pitching(&H2D) - Pitching(&H3C) - Pitching(&H24) + Pitching(&H8C) - Pitching(&H90) - Pitching(&H91) - Pitching(&HA0) - Pitching(&H88)), ".000"), "highlightgray", 0)  'BA
            tmpBody = tmpBody & TdCHighlightB(Format((Pitching(&H2C) + Pitching(&H90) + Pitching(&H2D) + Pitching(&H91) + Pitching(&HB) + Pitching(&HC) + Pitching(&HD) + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) + Pitching(&H19) + Pitching(&H1B) + Pitching(&H1C) + Pitching(&H1D) + Pitching(&H25) + Pitching(&H26) + Pitching(&H27) + Pitching(&H2F) + Pitching(&H30) + Pitching(&H31) + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) + Pitching(&H7D) + Pitching(&H7F) + Pitching(&H80) + Pitching(&H81) + Pitching(&H89) + Pitching(&H8A) + Pitching(&H8B) + Pitching(&H93) + Pitching(&H94) + Pitching(&H95)) _
                / (Pitching(&H28) + Pitching(&H8C)), ".000"), "highlightgray", 0)  'OBP
            tmpBody = tmpBody & TdCHighlightB(Format((Pitching(&HB) + Pitching(&HC) + Pitching(&HD) + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) * 2 + Pitching(&H19) * 2 + Pitching(&H1B) * 2 + Pitching(&H1C) * 2 + Pitching(&H1D) * 2 + Pitching(&H25) * 3 + Pitching(&H26) * 3 + Pitching(&H27) * 3 + Pitching(&H2F) * 4 + Pitching(&H30) * 4 + Pitching(&H31) * 4 + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) * 2 + Pitching(&H7D) * 2 + Pitching(&H7F) * 2 + Pitching(&H80) * 2 + Pitching(&H81) * 2 + Pitching(&H89) * 3 + Pitching(&H8A) * 3 + Pitching(&H8B) * 3 + Pitching(&H93) * 4 + Pitching(&H94) * 4 + Pitching(&H95) * 4) _
                        / (Pitching(&H28) - Pitching(&H2C) - Pitching(&H2D) - Pitching(&H3C) - Pitching(&H24) + Pitching(&H8C) - Pitching(&H90) - Pitching(&H91) - Pitching(&HA0) - Pitching(&H88)), ".000"), "highlightgray", 0)  'SLG
            ' Totals OPS is built the same way as the row OPS: OBP plus SLG from the raw slots.
            OPS = (Pitching(&H2C) + Pitching(&H90) + Pitching(&H2D) + Pitching(&H91) + Pitching(&HB) + Pitching(&HC) + Pitching(&HD) _
                + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) + Pitching(&H19) + Pitching(&H1B) + Pitching(&H1C) + Pitching(&H1D) + Pitching(&H25) + Pitching(&H26) + Pitching(&H27) + Pitching(&H2F) + Pitching(&H30) + Pitching(&H31) + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) + Pitching(&H7D) + Pitching(&H7F) + Pitching(&H80) + Pitching(&H81) + Pitching(&H89) + Pitching(&H8A) + Pitching(&H8B) + Pitching(&H93) + Pitching(&H94) + Pitching(&H95)) _
                / (Pitching(&H28) + Pitching(&H8C))
            OPS = OPS + (Pitching(&HB) + Pitching(&HC) + Pitching(&HD) + Pitching(&HE) + Pitching(&HF) + Pitching(&H10) + Pitching(&H11) + Pitching(&H12) + Pitching(&H13) + Pitching(&H17) * 2 + Pitching(&H19) * 2 + Pitching(&H1B) * 2 + Pitching(&H1C) * 2 + Pitching(&H1D) * 2 + Pitching(&H25) * 3 + Pitching(&H26) * 3 + Pitching(&H27) * 3 + Pitching(&H2F) * 4 + Pitching(&H30) * 4 + Pitching(&H31) * 4 + Pitching(&H6F) + Pitching(&H70) + Pitching(&H71) + Pitching(&H72) + Pitching(&H73) + Pitching(&H74) + Pitching(&H75) + Pitching(&H76) + Pitching(&H77) + Pitching(&H7B) * 2 + Pitching(&H7D) * 2 + Pitching(&H7F) * 2 + Pitching(&H80) * 2 + Pitching(&H81) * 2 + Pitching(&H89) * 3 + Pitching(&H8A) * 3 + Pitching(&H8B) * 3 + Pitching(&H93) * 4 + Pitching(&H94) * 4 + Pitching(&H95) * 4) _
                / (Pitching(&H28) - Pitching(&H2C) - Pitching(&H2D) - Pitching(&H3C) - Pitching(&H24) + Pitching(&H8C) - Pitching(&H90) - Pitching(&H91) - Pitching(&HA0) - Pitching(&H88))
            tmpBody = tmpBody & TdCHighlightB(Format(OPS, ".000"), "highlightgray", 0)  'OPS
            tmpBody = tmpBody & "  </TR>" & vbCrLf
            tmpBody = tmpBody & " </tfoot>"
        End If
        ' Closes the batting table before the pitching table starts.
        tmpBody = tmpBody & "</TABLE>" & vbCrLf

        '    Pitchers
        tmpBody = tmpBody & "<p>" & vbCrLf
        ' Pitching table. Its 25 header cells line up one-to-one with the cells of each pitcher
        ' row and of the totals row.
        tmpBody = tmpBody & "<table class='sortable' width='95%'>" & vbCrLf
        tmpBody = tmpBody & "<thead>" & vbCrLf
        tmpBody = tmpBody & "<tr>" & vbCrLf
        tmpBody = tmpBody & Th("Pitchers", 3, 0)
        tmpBody = tmpBody & Th("G", 0, 0)
        tmpBody = tmpBody & Th("GS", 0, 0)
        tmpBody = tmpBody & Th("W", 0, 0)
        tmpBody = tmpBody & Th("L", 0, 0)
        tmpBody = tmpBody & Th("Sv", 0, 0)
        tmpBody = tmpBody & Th("IP", 0, 0)
        tmpBody = tmpBody & Th("BF", 0, 0)
        tmpBody = tmpBody & Th("BB", 0, 0)
        tmpBody = tmpBody & Th("IBB", 0, 0)
        tmpBody = tmpBody & Th("SO", 0, 0)
        tmpBody = tmpBody & Th("R", 0, 0)
        tmpBody = tmpBody & Th("ER", 0, 0)
        tmpBody = tmpBody & Th("H", 0, 0)
        tmpBody = tmpBody & Th("HR", 0, 0)
        tmpBody = tmpBody & Th("HB", 0, 0)
        tmpBody = tmpBody & Th("WP", 0, 0)
        tmpBody = tmpBody & Th("BK", 0, 0)
        tmpBody = tmpBody & Th("PPB", 0, 0)
        tmpBody = tmpBody & Th("GDP", 0, 0)
        tmpBody = tmpBody & Th("CG", 0, 0)
        tmpBody = tmpBody & Th("SHO", 0, 0)
        tmpBody = tmpBody & Th("OBA", 0, 0)
        tmpBody = tmpBody & Th("WHIP", 0, 0)
        tmpBody = tmpBody & Th("ERA", 0, 0)
        tmpBody = tmpBody & "</tr>" & vbCrLf
        tmpBody = tmpBody & "</thead>" & vbCrLf
        ' Same player lookup as the batting loop, so the same players are visited in the same
        ' order.
        For I = 1 To recCnt
            Application.DoEvents()
            pb.Value = I
            ActualPlayer = 0
            If chk2.Checked Or chk3.Checked Then
                elem = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & I & "]/" & TeamInitials(TeamCurrentRecord)), XmlElement)
                If elem IsNot Nothing Then
                    ActualPlayer = I
                Else
                    ActualPlayer = 0
                End If
            Else
                ActualPlayer = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord &
                                        "]/PLAYERS/PLAYER[" & I & "]").InnerText.Trim))
            End If
            '    get name first so we can display later if we need to
            tmp = ExtractLastName(ActualPlayer)

            If ActualPlayer <> 0 Then
                ' Temp again comes from Batting or Pitching depending on chk2, while the totals
                ' further down always use Pitching.
                GetStat(False, ActualPlayer, Pitching, Batting, TeamInitials(TeamCurrentRecord))
                If chk2.Checked Then
                    Array.Copy(Batting, Temp, 401) ' temp is used as work array
                Else
                    Array.Copy(Pitching, Temp, 401) ' temp is used as work array
                End If
                ' Only players with a nonzero &H46 get a pitching row. That value drives the IP,
                ' WHIP and ERA columns, so it is never zero where they divide by it in a row.
                If Temp(&H46) <> 0 Then
                    tmpBody = tmpBody & "  <TR>"
                    tmpBody = tmpBody & TdLeft(ExtractLastName(ActualPlayer) & ", " & ExtractFirstName(ActualPlayer), 3, 0, "left")
                    tmpBody = tmpBody & "<TD>" & Temp(&H47).ToString & "</TD>"  'G
                    tmpBody = tmpBody & "<TD>" & Temp(&H48).ToString & "</TD>"  'GS
                    ' W, L, Sv, R, ER, CG and SHO are single slots; the other counting columns add
                    ' two slots 100 (&H64) apart, as in the batting table.
                    tmpBody = tmpBody & "<td>" & Temp(&H51).ToString & "</td>"  'W
                    tmpBody = tmpBody & "<td>" & Temp(&H52).ToString & "</td>"  'L
                    tmpBody = tmpBody & "<td>" & Temp(&H53).ToString & "</td>"  'Sv
                    ' IP shows &H46 as whole part and remainder of division by 3. For example, 47
                    ' shows as 15.2 and 45 as 15.0, so the digit after the point is always 0, 1 or
                    ' 2.
                    tmpBody = tmpBody & "<TD>" & (Temp(&H46) \ 3).ToString & "." & (Temp(&H46) Mod 3).ToString & "</TD>"  'IP
                    tmpBody = tmpBody & "<TD>" & (Temp(&HF0) + Temp(&H154)).ToString & "</TD>"  'bf
                    tmpBody = tmpBody & "<TD>" & (Temp(&HF4) + Temp(&H158)).ToString & "</TD>"  'bb
                    tmpBody = tmpBody & "<TD>" & (Temp(&HE6) + Temp(&H14A)).ToString & "</TD>"  'ibb
                    tmpBody = tmpBody & "<TD>" & (Temp(&HF3) + Temp(&H157)).ToString & "</TD>"  'so
                    tmpBody = tmpBody & "<TD>" & Temp(&H3E).ToString & "</TD>"  'r
                    tmpBody = tmpBody & "<TD>" & Temp(&H3F).ToString & "</TD>"  'er
                    ' Hits sum the groups &HD3-&HDB, &HDF-&HE5, &HE9-&HEF and &HF7-&HF9, with
                    ' their copies 100 higher. The same list reappears in OBA and WHIP, in both
                    ' the rows and the totals.
                    tmpBody = tmpBody & "<TD>" & (Temp(&HD3) + Temp(&HD4) + Temp(&HD5) + Temp(&HD6) + Temp(&HD7) + Temp(&HD8) + Temp(&HD9) + Temp(&HDA) + Temp(&HDB) + Temp(&HDF) + Temp(&HE1) + Temp(&HE3) + Temp(&HE4) + Temp(&HE5) + Temp(&HE9) + Temp(&HEB) + Temp(&HED) + Temp(&HEE) + Temp(&HEF) + Temp(&HF7) + Temp(&HF8) + Temp(&HF9) + Temp(&H137) + Temp(&H138) + Temp(&H139) + Temp(&H13A) + Temp(&H13B) + Temp(&H13C) + Temp(&H13D) + Temp(&H13E) + Temp(&H13F) + Temp(&H143) + Temp(&H145) + Temp(&H147) + Temp(&H148) + Temp(&H149) + Temp(&H14D) + Temp(&H14F) + Temp(&H151) + Temp(&H152) + Temp(&H153) + Temp(&H15B) + Temp(&H15C) + Temp(&H15D)).ToString & "</TD>"  'hits
                    ' HR is the &HF7-&HF9 group and its copy at &H15B-&H15D, which is also part of
                    ' the hits sum.
                    tmpBody = tmpBody & "<TD>" & (Temp(&HF7) + Temp(&HF8) + Temp(&HF9) + Temp(&H15B) + Temp(&H15C) + Temp(&H15D)).ToString & "</TD>"  'hr
                    tmpBody = tmpBody & "<TD>" & (Temp(&HF5) + Temp(&H159)).ToString & "</TD>"  'hb
                    tmpBody = tmpBody & "<TD>" & (Temp(&HF1) + Temp(&H155)).ToString & "</TD>"  'wp
                    tmpBody = tmpBody & "<td>" & (Temp(&HF6) + Temp(&H15A)).ToString & "</td>"  'bk
                    tmpBody = tmpBody & "<td>" & (Temp(&HF2) + Temp(&H156)).ToString & "</td>"  'ppb
                    tmpBody = tmpBody & "<td>" & (Temp(&H105) + Temp(&H169)).ToString & "</td>"  'gdp
                    tmpBody = tmpBody & "<td>" & Temp(&H54).ToString & "</td>"  'CG
                    tmpBody = tmpBody & "<td>" & Temp(&H55).ToString & "</td>"  'SHO
                    '    oba
                    REVE = (Temp(&HF0) - Temp(&HF4) - Temp(&HF5) - Temp(&H104) - Temp(&HEC) + Temp(&H154) - Temp(&H158) - Temp(&H159) - Temp(&H168) - Temp(&H150))
                    ' OBA is hits over REVE. REVE is the bf slots minus the bb and hb slots and
                    ' the pairs &H104/&H168 and &HEC/&H150. Its format "0.000" keeps a leading
                    ' zero, unlike the ".000" of the batting table.
                    tmpBody = tmpBody & "<TD>" & Format((Temp(&HD3) + Temp(&HD4) + Temp(&HD5) + Temp(&HD6) + Temp(&HD7) + Temp(&HD8) + Temp(&HD9) + Temp(&HDA) + Temp(&HDB) + Temp(&HDF) + Temp(&HE1) + Temp(&HE3) + Temp(&HE4) + Temp(&HE5) + Temp(&HE9) + Temp(&HEB) + Temp(&HED) + Temp(&HEE) + Temp(&HEF) + Temp(&HF7) + Temp(&HF8) + Temp(&HF9) + Temp(&H137) + Temp(&H138) + Temp(&H139) + Temp(&H13A) + Temp(&H13B) + Temp(&H13C) + Temp(&H13D) + Temp(&H13E) + Temp(&H13F) + Temp(&H143) + Temp(&H145) + Temp(&H147) + Temp(&H148) + Temp(&H149) + Temp(&H14D) + Temp(&H14F) + Temp(&H151) + Temp(&H152) + Temp(&H153) + Temp(&H15B) + Temp(&H15C) + Temp(&H15D)) / REVE, "0.000") & "</TD>"
                    '       ip
                    Ip = Temp(&H46) / 3
                    '        WHIP
                    WHIP = Temp(&HF4) + Temp(&H158) + Temp(&HE6) + Temp(&H14A) + Temp(&HD3) + Temp(&HD4) + Temp(&HD5) + Temp(&HD6) + Temp(&HD7) + Temp(&HD8) + Temp(&HD9) + Temp(&HDA) + Temp(&HDB) + Temp(&HDF) + Temp(&HE1) + Temp(&HE3) + Temp(&HE4) + Temp(&HE5) + Temp(&HE9) + Temp(&HEB) + Temp(&HED) + Temp(&HEE) + Temp(&HEF) + Temp(&HF7) + Temp(&HF8) + Temp(&HF9) + Temp(&H137) + Temp(&H138) + Temp(&H139) + Temp(&H13A) + Temp(&H13B) + Temp(&H13C) + Temp(&H13D) + Temp(&H13E) + Temp(&H13F) + Temp(&H143) + Temp(&H145) + Temp(&H147) + Temp(&H148) + Temp(&H149) + Temp(&H14D) + Temp(&H14F) + Temp(&H151) + Temp(&H152) + Temp(&H153) + Temp(&H15B) + Temp(&H15C) + Temp(&H15D)
                    ' WHIP is the summed bb, ibb and hits slots over Ip (&H46 / 3). With &H46 = 60
                    ' and a sum of 25 it shows 1.25. ERA on the next line is ER / (&H46 / 3) * 9,
                    ' so ER 10 with &H46 = 90 gives 10 / 30 * 9 = 3.00.
                    tmpBody = tmpBody & "<TD>" & Format(WHIP / Ip, "0.00") & "</TD>"
                    '       era
                    tmpBody = tmpBody & "<TD>" & Format(Temp(&H3F) / (Temp(&H46) / 3) * 9, "0.00") & "</TD>"
                    tmpBody = tmpBody & "  </TR>" & vbCrLf
                End If
            End If 'actualplayer
        Next I
        ' Reloads the team totals into Pitching for the pitching totals row.
        Call GetStat(True, TeamCurrentRecord, Pitching, Batting, "")
        ' The totals row appears only when the team's &H46 is nonzero, which protects the Ip and
        ' ERA divisors.
        If Pitching(&H46) <> 0 Then
            tmpBody = tmpBody & " <tfoot class='BIG'>"
            tmpBody = tmpBody & "  <TR>"
            tmpBody = tmpBody & TdCHighlightB("Totals", "highlightgray", 3)
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H47).ToString, "highlightgray", 0) 'G
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H48).ToString, "highlightgray", 0) 'GS
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H51).ToString, "highlightgray", 0) 'W
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H52).ToString, "highlightgray", 0) 'L
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H53).ToString, "highlightgray", 0) 'Sv
            ' Same whole-and-remainder display as the row IP, for example 1298 shows as 432.2.
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H46) \ 3).ToString & "." & (Pitching(&H46) Mod 3).ToString, "highlightgray", 0) 'ip

            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF0) + Pitching(&H154)).ToString, "highlightgray", 0)  'bf
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF4) + Pitching(&H158)).ToString, "highlightgray", 0)  'bb
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HE6) + Pitching(&H14A)).ToString, "highlightgray", 0)  'ibb
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF3) + Pitching(&H157)).ToString, "highlightgray", 0)  'so
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H3E).ToString, "highlightgray", 0)  'r
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H3F).ToString, "highlightgray", 0)  'er
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HD3) + Pitching(&HD4) + Pitching(&HD5) + Pitching(&HD6) + Pitching(&HD7) + Pitching(&HD8) + Pitching(&HD9) + Pitching(&HDA) + Pitching(&HDB) + Pitching(&HDF) + Pitching(&HE1) + Pitching(&HE3) + Pitching(&HE4) + Pitching(&HE5) + Pitching(&HE9) + Pitching(&HEB) + Pitching(&HED) + Pitching(&HEE) + Pitching(&HEF) + Pitching(&HF7) + Pitching(&HF8) + Pitching(&HF9) + Pitching(&H137) + Pitching(&H138) + Pitching(&H139) + Pitching(&H13A) + Pitching(&H13B) + Pitching(&H13C) + Pitching(&H13D) + Pitching(&H13E) + Pitching(&H13F) + Pitching(&H143) + Pitching(&H145) + Pitching(&H147) + Pitching(&H148) + Pitching(&H149) + Pitching(&H14D) + Pitching(&H14F) + Pitching(&H151) + Pitching(&H152) + Pitching(&H153) + Pitching(&H15B) + Pitching(&H15C) + Pitching(&H15D)).ToString, "highlightgray", 0)  'hits
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF7) + Pitching(&HF8) + Pitching(&HF9) + Pitching(&H15B) + Pitching(&H15C) + Pitching(&H15D)).ToString, "highlightgray", 0)  'hr
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF5) + Pitching(&H159)).ToString, "highlightgray", 0)  'hb
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF1) + Pitching(&H155)).ToString, "highlightgray", 0) 'wp
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF6) + Pitching(&H15A)).ToString, "highlightgray", 0) 'bk
            tmpBody = tmpBody & TdCHighlightB((Pitching(&HF2) + Pitching(&H156)).ToString, "highlightgray", 0) 'PPB
            tmpBody = tmpBody & TdCHighlightB((Pitching(&H105) + Pitching(&H169)).ToString, "highlightgray", 0) 'gdp
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H54).ToString, "highlightgray", 0) 'CG
            tmpBody = tmpBody & TdCHighlightB(Pitching(&H55).ToString, "highlightgray", 0) 'SHO
            ' REVE is rebuilt from the team totals with the same slots as in the rows.
            REVE = (Pitching(&HF0) - Pitching(&HF4) - Pitching(&HF5) - Pitching(&H104) - Pitching(&HEC) + Pitching(&H154) - Pitching(&H158) - Pitching(&H159) - Pitching(&H168) - Pitching(&H150))
            tmpBody = tmpBody & TdCHighlightB(Format((Pitching(&HD3) + Pitching(&HD4) + Pitching(&HD5) + Pitching(&HD6) + Pitching(&HD7) + Pitching(&HD8) + Pitching(&HD9) + Pitching(&HDA) + Pitching(&HDB) + Pitching(&HDF) + Pitching(&HE1) + Pitching(&HE3) + Pitching(&HE4) + Pitching(&HE5) + Pitching(&HE9) + Pitching(&HEB) + Pitching(&HED) + Pitching(&HEE) + Pitching(&HEF) + Pitching(&HF7) + Pitching(&HF8) + Pitching(&HF9) + Pitching(&H137) + Pitching(&H138) + Pitching(&H139) + Pitching(&H13A) + Pitching(&H13B) + Pitching(&H13C) + Pitching(&H13D) + Pitching(&H13E) + Pitching(&H13F) + Pitching(&H143) + Pitching(&H145) + Pitching(&H147) + Pitching(&H148) + Pitching(&H149) + Pitching(&H14D) + Pitching(&H14F) + Pitching(&H151) + Pitching(&H152) + Pitching(&H153) + Pitching(&H15B) + Pitching(&H15C) + Pitching(&H15D)) / REVE, "0.000"), "highlightgray", 0)

            'IP
            Ip = Pitching(&H46) / 3

            'WHIP
            WHIP = Pitching(&HF4) + Pitching(&H158) + Pitching(&HE6) + Pitching(&H14A) + Pitching(&HD3) + Pitching(&HD4) + Pitching(&HD5) + Pitching(&HD6) + Pitching(&HD7) + Pitching(&HD8) + Pitching(&HD9) + Pitching(&HDA) + Pitching(&HDB) + Pitching(&HDF) + Pitching(&HE1) + Pitching(&HE3) + Pitching(&HE4) + Pitching(&HE5) + Pitching(&HE9) + Pitching(&HEB) + Pitching(&HED) + Pitching(&HEE) + Pitching(&HEF) + Pitching(&HF7) + Pitching(&HF8) + Pitching(&HF9) + Pitching(&H137) + Pitching(&H138) + Pitching(&H139) + Pitching(&H13A) + Pitching(&H13B) + Pitching(&H13C) + Pitching(&H13D) + Pitching(&H13E) + Pitching(&H13F) + Pitching(&H143) + Pitching(&H145) + Pitching(&H147) + Pitching(&H148) + Pitching(&H149) + Pitching(&H14D) + Pitching(&H14F) + Pitching(&H151) + Pitching(&H152) + Pitching(&H153) + Pitching(&H15B) + Pitching(&H15C) + Pitching(&H15D)

            ' Ip here was just set from the team's &H46, which the If above keeps nonzero.
            tmpBody = tmpBody & TdCHighlightB(Format(WHIP / Ip, "0.00"), "highlightgray", 0)

            'era
            tmpBody = tmpBody & TdCHighlightB(Format(Pitching(&H3F) / (Pitching(&H46) / 3) * 9, "0.00"), "highlightgray", 0)

            tmpBody = tmpBody & "  </TR>" & vbCrLf
            tmpBody = tmpBody & " </tfoot>"
        End If
        ' Fielding table follows; it has no paragraph tag, only a line break.
        tmpBody = tmpBody & "</TABLE>" & vbCrLf
        '    Fielders
        tmpBody = tmpBody & "<br>" & vbCrLf
        tmpBody = tmpBody & "<table class='sortable' width='95%'>" & vbCrLf
        tmpBody = tmpBody & "<thead>" & vbCrLf
        tmpBody = tmpBody & "<tr>" & vbCrLf
        ' ThTT headers take a second text in addition to the label; the last header is a plain Th
        ' filler that each row and the totals match with a highlighted blank cell passing 16.
        tmpBody = tmpBody & ThTT("Player", "Player Name", 3, 0)
        tmpBody = tmpBody & ThTT("Pos", "Position", 0, 0)
        tmpBody = tmpBody & ThTT("G", "Games Played", 0, 0)
        tmpBody = tmpBody & ThTT("Inn", "Innings Played", 0, 0)
        tmpBody = tmpBody & ThTT("PO", "Putouts", 0, 0)
        tmpBody = tmpBody & ThTT("A", "Assists", 0, 0)
        tmpBody = tmpBody & ThTT("E", "Errors", 0, 0)
        tmpBody = tmpBody & ThTT("Fld%", "Fielding Percentage", 0, 0)
        tmpBody = tmpBody & ThTT("PB", "Passed Balls", 0, 0)
        tmpBody = tmpBody & Th("&nbsp;", 16, 0)
        tmpBody = tmpBody & "</tr>" & vbCrLf
        tmpBody = tmpBody & "</thead>" & vbCrLf
        ' Same player lookup again. One player can produce up to nine rows here, one per position.
        For I = 1 To recCnt
            Application.DoEvents()
            pb.Value = I
            ActualPlayer = 0
            If chk2.Checked Or chk3.Checked Then
                elem = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & I & "]/" & TeamInitials(TeamCurrentRecord)), XmlElement)
                If elem IsNot Nothing Then
                    ActualPlayer = I
                Else
                    ActualPlayer = 0
                End If
            Else
                ActualPlayer = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord &
                                        "]/PLAYERS/PLAYER[" & I & "]").InnerText.Trim))
            End If
            '    get name first so we can display later if we need to
            tmp = ExtractLastName(ActualPlayer)

            If ActualPlayer <> 0 Then
                GetStat(False, ActualPlayer, Pitching, Batting, TeamInitials(TeamCurrentRecord))
                If chk2.Checked Then
                    Array.Copy(Batting, Temp, 401) ' temp is used as work array
                Else
                    Array.Copy(Pitching, Temp, 401) ' temp is used as work array
                End If
                ' X runs over positions 1 to 9. Games for position X are in slot 50+X, innings in
                ' 90+X, PO in 100+X, A in 200+X and E in 300+X, so Temp must reach index 309. It
                ' does, since it is sized 0..400.
                For X = 1 To 9
                    ' A position appears only if the player has a positive games count there.
                    If Temp(50 + X) > 0 Then
                        tmpBody = tmpBody & "<tr>"
                        tmpBody = tmpBody & TdLeft(ExtractLastName(ActualPlayer) & ", " & ExtractFirstName(ActualPlayer), 3, 0, "left")
                        ' PosByNum turns the position number X into the text of the Pos column.
                        tmpBody = tmpBody & Td(PosByNum(X), 0)
                        tmpBody = tmpBody & Td(Temp(50 + X).ToString, 0)  'G
                        ' Innings use the same whole-and-remainder display as IP: 25 shows as 8.1.
                        tmpBody = tmpBody & "<TD>" & (Temp(90 + X) \ 3).ToString & "." & (Temp(90 + X) Mod 3).ToString & "</TD>"
                        tmpBody = tmpBody & "<TD>" & Temp(100 + X).ToString & "</TD>"  'PO
                        tmpBody = tmpBody & "<TD>" & Temp(200 + X).ToString & "</TD>"  'A
                        tmpBody = tmpBody & "<TD>" & Temp(300 + X).ToString & "</TD>"  'E
                        ' Fld% is (PO + A) / (PO + A + E), with the divisor held at least 1. PO
                        ' 40, A 8, E 2 gives 48 / 50 = .960, and a position with no chances shows
                        ' .000.
                        tmpBody = tmpBody & "<TD>" & Format((Temp(100 + X) + Temp(200 + X)) / Math.Max(1, Temp(100 + X) + Temp(200 + X) +
                            Temp(300 + X)), ".000") & "</TD>"     'Fld
                        ' Only position 2 shows the PB value from slot 42. Every other position
                        ' shows a dash so the columns stay aligned.
                        If X = 2 Then
                            tmpBody = tmpBody & "<TD>" & Temp(42).ToString & "</TD>"     'PB
                        Else
                            tmpBody = tmpBody & "<TD>-</TD>"
                        End If
                        tmpBody = tmpBody & TdCHighlightB("&nbsp;", "highlightgray", 16)
                        tmpBody = tmpBody & "</tr>" & vbCrLf
                    End If
                Next X
            End If
        Next I


        ' The fielding totals row is written unconditionally, unlike the batting and pitching
        ' totals.
        Call GetStat(True, TeamCurrentRecord, Pitching, Batting, "")
        tmpBody = tmpBody & " <tfoot class='BIG'>"
        tmpBody = tmpBody & "  <tr>"
        tmpBody = tmpBody & TdCHighlightB("Totals", "highlightgray", 3)
        ' The position cell of the totals row holds only a placeholder.
        tmpBody = tmpBody & TdCHighlightB("---", "highlightgray", 0)
        ' This argument and the PB one below are passed as Integer rather than text; Option Strict
        ' Off lets them convert implicitly.
        tmpBody = tmpBody & TdCHighlightB(Pitching(&H47), "highlightgray", 0) 'g
        tmpBody = tmpBody & TdCHighlightB((Pitching(&H46) \ 3).ToString & "." & (Pitching(&H46) Mod 3).ToString, "highlightgray", 0) 'inn
        ' Team PO, A and E come from slots &H0, &H1 and &HA, not from the per-position slots the
        ' rows use.
        tmpBody = tmpBody & TdCHighlightB(Pitching(&H0).ToString, "highlightgray", 0) 'po
        tmpBody = tmpBody & TdCHighlightB(Pitching(&H1).ToString, "highlightgray", 0) 'a
        tmpBody = tmpBody & TdCHighlightB(Pitching(&HA).ToString, "highlightgray", 0) 'e
        ' Same guarded Fld% formula as the rows, built from the team's PO, A and E slots.
        tmpBody = tmpBody & TdCHighlightB(Format((Pitching(&H0) + Pitching(&H1)) / Math.Max(1, Pitching(&H0) + Pitching(&H1) + Pitching(&HA)), ".000"), "highlightgray", 0)
        ' &H2A is slot 42, the same PB slot the catcher row reads.
        tmpBody = tmpBody & TdCHighlightB(Pitching(&H2A), "highlightgray", 0) 'pb
        tmpBody = tmpBody & TdCHighlightB("&nbsp;", "highlightgray", 16)
        tmpBody = tmpBody & "  </tr>" & vbCrLf
        tmpBody = tmpBody & " </tfoot>"
        tmpBody = tmpBody & "</table>" & vbCrLf

        ' The text box holds the complete page, and that text is exactly what is written to disk
        ' below.
        tb.Text = tmpHTML & vbCrLf & vbCrLf & tmpBody & vbCrLf & strEnd & vbCrLf
        'write to file
        I = 0
        Do
            I = I + 1
            Try
                ' Closing first releases the file number if an earlier attempt left it open before
                ' the exception.
                FileClose(f2)
                ' Output mode creates tmp.htm next to the executable, or overwrites it, on every
                ' run.
                FileOpen(f2, Application.StartupPath & "\tmp.htm", OpenMode.Output)
                Print(f2, tb.Text)
                FileClose(f2)
                ' The browser is pointed at the file only after it is closed, so the whole page is
                ' on disk when it loads.
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                ' -1 is the success marker that ends the loop; a counter that starts at 0 and only
                ' goes up cannot reach it by itself.
                I = -1
            Catch ex As Exception
                ' A failure leaves the counter as it is, and the loop retries at once with no
                ' delay.
                I = I
            End Try
        Loop Until I = -1 Or I > 10
        ' The bar is cleared whether the write succeeded or every attempt failed.
        pb.Value = 0
    End Sub
End Module
