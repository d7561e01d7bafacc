' Builds an HTML player card for one player from the league XML in xmlBB, writes it to a temporary
' .htm file beside the executable, and points one of three embedded browser panes at that file.
' One of two large table layouts is built into a single string: a pitcher card with count, split
' and grade columns, or a hitter/fielder card with left and right splits and fielding positions.
' Before each TdBGame cell the code stores that cell's key in MatchupInfo(2) and sets a flag or
' grid row number, so the caller's array is rewritten throughout the build. The finished page goes
' to the pitcher, hitter or fielder pane depending on typ and on whether plyr equals Pitcher,
' Hitter or DefenseNumber(Defender); otherwise the fielder pane gets a short notice instead.
Option Strict Off
Option Explicit On

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form
#Region "here"
    ''' <summary>
    ''' Renders the card for player plyr, a 1-based position among PLAYER elements, as typ "P", "H"
    ''' or "F". MatchupInfo is read and written. Slot 0 holds the matchup kind, tested for equality
    ''' with "Prk", "vsLHP" or "vsRHP" and searched for "Pwr", "vsIF" or "vsOF". Slot 1 holds a
    ''' position label such as "SS". Slot 3 is "pit" or "bat" and picks which count column can light
    ''' up. Slot 2 is overwritten before each cell, so after the call the caller sees whatever key
    ''' was stored last.
    ''' </summary>
    Private Sub ShowPlayer(ByVal typ As String, ByVal plyr As Short, ByVal x As Integer, ByVal y As Integer, ByRef MatchupInfo() As String)
        ' Accumulates the whole table markup; it is later wrapped in the page head and foot and is
        ' the only text written to disk.
        Dim dBody3 As String = ""
        Dim fileNum2 As Short = 0
        ' One file number is reserved up front because each call opens at most one output file in
        ' the dispatch at the end of the method.
        Dim fileNum As Short = FreeFile()
        Dim prTx As String = ""
        ' Holds the grid row being drawn, 2 through 12, or 0 for the bold grade row. It is passed
        ' both to TildaParser and as the last TdBGame argument in grid cells.
        Dim gridRow As Short = 0
        Dim countFind As String
        Dim isPit As Boolean
        ' Carries 100 when the cell about to be drawn matches the live situation and 0 otherwise.
        ' It is handed to TdBGame as the last argument for count, split and header cells.
        Dim bswitch As Short

        Dim check As String
        Dim splashGreen As String
        Dim splashRed As String

        Dim body1 As String
        Dim endbody1 As String
        Dim hitRow As System.Xml.XmlElement
        Dim metRow As System.Xml.XmlElement
        Dim statRow As System.Xml.XmlElement
        Dim pitchRow As System.Xml.XmlElement
        Dim matchRow As System.Xml.XmlElement
        Dim countRow As System.Xml.XmlElement
        Dim countBRow As System.Xml.XmlElement
        ' posCntr walks position numbers 2 through 9 in the hitter/fielder layout. posCounter
        ' relies on VB's default of zero for locals when the first position loop starts counting.
        Dim posCntr As Short
        Dim posCounter As Short
        Dim posCalls As System.Xml.XmlElement

        ' Encodes the live count in the same form as the count keys stored into MatchupInfo(2).
        ' For example, Balls 2 and Strikes 1 give "c2-1", which matches only the 2-1 row, so at
        ' most one count cell per layout can get the 100 flag.
        countFind = "c" & Balls.ToString.Trim & "-" & Strikes.ToString.Trim
        bswitch = 0
        check = (Application.StartupPath & "\Pics\Help\Check.png")
        splashGreen = (Application.StartupPath & "\Pics\Help\SplashGreen.png")
        splashRed = (Application.StartupPath & "\Pics\Help\SplashRed.png")

        ' Stays False unless the typ, Defender and ResultNumber test below switches it on. That
        ' single value both changes the layout and blocks the fielder pane dispatch at the end.
        isPit = False

        ' Returning here happens before any file is written, so all three browser panes keep
        ' showing whatever page they last loaded.
        If plyr = 0 Then Exit Sub          'Skip back due to error or no one to show - more errors at game end

        If MatchupInfo(0) = "Prk" And plyr = Hitter Then
            Defender = Defender
        End If
        If MatchupInfo(0) = "vsLHP" Or MatchupInfo(0) = "vsRHP" Then         'Protect from errors at game end
            Defender = Defender
            Pitcher = Pitcher
            Hitter = Hitter
            typ = typ
            d6a = d6a
            d6b = d6b
        End If
        ' When set, the pitcher-layout test fails even for a pitcher, so the card is built in the
        ' hitter/fielder layout. The final dispatch also refuses the fielder branch, so the
        ' fielder pane ends up showing the "did not involve a fielder" notice. For example, typ
        ' "F", Defender 1 and ResultNumber "44" take this path.
        If typ = "F" And (Defender = 1 Or Defender = 0) _
            And (ResultNumber = "43" Or ResultNumber = "44") Then           'Do not show pitcher fielding ball as a fielder in matchups
            isPit = True
        End If

        ' XPath positions are 1-based, so PLAYER[plyr] is the plyr-th PLAYER under PLAYERDATA.
        ' SelectSingleNode returns Nothing for a missing node, and the code later calls members on
        ' every one of these rows without checks. Each player therefore needs STATS, COUNT,
        ' COUNTB, MATCH, PITCH and HIT children.
        metRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]")
        ' STATS feeds the two season-stat rows at the bottom. COUNT feeds the pitcher's count
        ' column. COUNTB feeds the batter's count column and the cpit value in the pitcher's Hit
        ' header.
        statRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/STATS")
        countRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/COUNT")
        countBRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/COUNTB")
        ' MATCH supplies the left/right split cells of the pitcher layout. PITCH and HIT supply
        ' attributes here and also child elements that are read again by full XPath in every grid
        ' row.
        matchRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/MATCH")
        pitchRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH")
        hitRow = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT")
        ' The stylesheet link is relative, so a browser resolves it against the folder of the
        ' written .htm file, which is the application startup folder.
        body1 = "<HTML>" & vbCrLf & "<TITLE>Player Display</TITLE>" & vbCrLf & _
            "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetMini.CSS"">" & vbCrLf & "</HEAD>" & vbCrLf & "<BODY>"
        ' Paired with body1 when the page is assembled, both for the full card and for the
        ' fallback notice.
        endbody1 = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf
        dBody3 = dBody3 & "<TABLE width='100%'>" & vbCrLf
        ' This Select has only a Case Else, so every typ value reaches the same code. The layout
        ' is decided solely by the If beneath it.
        Select Case typ
            Case Else
                ' A positive FindPos result for "P", together with isPit being False, selects the
                ' pitcher card. Any other player, or a pitcher flagged by isPit, gets the
                ' hitter/fielder card built in the Else part.
                If FindPos(plyr, "P") > 0 And Not isPit Then        'Check for pitcher as fielder attempt
                    'When, pitcher, another pitcher, assists on an out.
                    dBody3 = dBody3 & "<tr>"
                    ' The Attributes indexer yields Nothing for an absent attribute, unlike
                    ' GetAttribute, which yields an empty string. The first and last attributes
                    ' must therefore exist or InnerText fails.
                    dBody3 = dBody3 & ThLeft(metRow.Attributes("first").InnerText.Trim & " " & metRow.Attributes("last").InnerText.Trim, 5, 0, "black2")
                    dBody3 = dBody3 & Th("Bts", 0, 0)
                    dBody3 = dBody3 & Th("Thr", 0, 0)
                    dBody3 = dBody3 & Th("Hld", 0, 0)
                    dBody3 = dBody3 & Th("Pitch", 2, 0)
                    dBody3 = dBody3 & Th("Endur", 2, 0)
                    dBody3 = dBody3 & Th("Cls", 0, 0)
                    dBody3 = dBody3 & Th("Run", 0, 0)
                    dBody3 = dBody3 & Th("Inj", 0, 0)
                    dBody3 = dBody3 & Th("", 0, 0)
                    dBody3 = dBody3 & "</tr>" & vbCrLf
                    dBody3 = dBody3 & "<tr>"
                    ' Team codes are joined with single spaces, but MLB3 is looked at only when
                    ' MLB2 is non-blank. For example, MLB "A", MLB2 "B" and MLB3 "C" give "A B C",
                    ' while MLB "A", MLB2 "" and MLB3 "C" give just "A".
                    prTx = metRow.GetAttribute("MLB")
                    If metRow.GetAttribute("MLB2").Trim <> "" Then
                        prTx = prTx & " " & metRow.GetAttribute("MLB2").Trim               'Get up to 3 teams 
                        If metRow.GetAttribute("MLB3").Trim <> "" Then
                            prTx = prTx & " " & metRow.GetAttribute("MLB3").Trim
                        End If
                    End If
                    dBody3 = dBody3 & TdLeft(prTx, 4, 0, "left")
                    ' A player-level season attribute wins. Only when it is blank after trimming
                    ' is the league-wide SEASON node used, and that node must then exist.
                    prTx = metRow.GetAttribute("season").Trim
                    If prTx = "" Then
                        prTx = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
                    End If
                    dBody3 = dBody3 & Td(prTx, 0)
                    ' Clearing prTx is needed here because the pitch-count branch that takes the
                    ' Else path appends to prTx instead of assigning it. Without the reset, the
                    ' season text would leak into that cell.
                    prTx = ""
                    dBody3 = dBody3 & Td(metRow.GetAttribute("bats"), 0)
                    dBody3 = dBody3 & Td(metRow.GetAttribute("throws"), 0)
                    dBody3 = dBody3 & Td(pitchRow.GetAttribute("hold"), 0)
                    ' Val treats a missing attribute's empty string as 0. With start 100 and
                    ' relief 30 the cell reads "100(30)". With start 100 and relief 0 it reads
                    ' "100". With start 0 it shows only the relief value in parentheses, such as
                    ' "(30)", and "()" if the relief attribute is absent.
                    If Val(pitchRow.GetAttribute("pitchCountStart")) > 0 Then
                        prTx = pitchRow.GetAttribute("pitchCountStart")
                        If Val(pitchRow.GetAttribute("pitchCountRelief")) > 0 Then
                            prTx = prTx & "(" & pitchRow.GetAttribute("pitchCountRelief") & ")"
                            dBody3 = dBody3 & Td(prTx, 2)
                        Else
                            dBody3 = dBody3 & Td(prTx, 2)
                        End If
                    Else
                        prTx = prTx & "(" & pitchRow.GetAttribute("pitchCountRelief") & ")"
                        dBody3 = dBody3 & Td(prTx, 2)
                    End If
                    ' Reset for the same reason as before: the endurance Else branch appends to
                    ' prTx. Endurance follows the same start(relief) rules as pitch count, so
                    ' start 7 and relief 3 read "7(3)".
                    prTx = ""
                    If Val(pitchRow.GetAttribute("enduranceStart")) > 0 Then
                        prTx = pitchRow.GetAttribute("enduranceStart")
                        If Val(pitchRow.GetAttribute("enduranceRelief")) > 0 Then
                            prTx = prTx & "(" & pitchRow.GetAttribute("enduranceRelief") & ")"
                            dBody3 = dBody3 & Td(prTx, 2)
                        Else
                            dBody3 = dBody3 & Td(prTx, 2)
                        End If
                    Else
                        prTx = prTx & "(" & pitchRow.GetAttribute("enduranceRelief") & ")"
                        dBody3 = dBody3 & Td(prTx, 2)
                    End If
                    ' Closer and hold come from PITCH, run speed from HIT, and injury from the
                    ' player element itself, so this row reads three different nodes.
                    dBody3 = dBody3 & Td(pitchRow.GetAttribute("closer"), 0)
                    dBody3 = dBody3 & Td(hitRow.GetAttribute("run"), 0)
                    dBody3 = dBody3 & Td(metRow.GetAttribute("inj"), 0)
                    ' This empty data cell lines up with the blank heading closing the first
                    ' header row, keeping both rows the same cell count.
                    dBody3 = dBody3 & Td("", 0)
                    dBody3 = dBody3 & "</tr>" & vbCrLf

                    dBody3 = dBody3 & "<tr>"
                    ' Group headings for the pitcher card. Each bordered label sits over the
                    ' sub-columns laid out in the 0-0 row below: count values, the L/R match
                    ' split, Fst/Brk against each batter side, hitting grades, and the P fielding
                    ' grade.
                    dBody3 = dBody3 & ThBorders("Count", 2, 0, "lefttopright")
                    dBody3 = dBody3 & ThBorders("Match", 3, 0, "lefttopright")
                    dBody3 = dBody3 & Th(" ", 0, 0)
                    dBody3 = dBody3 & ThBorders("vsLHB", 2, 0, "lefttopright")
                    dBody3 = dBody3 & ThBorders("vsRHB", 2, 0, "lefttopright")
                    ' The Hit heading embeds two raw values, HIT's LPull and COUNTB's cpit. For
                    ' example, LPull "5" and cpit "2" give "Hit(5) (2)".
                    dBody3 = dBody3 & ThBorders("Hit(" & hitRow.GetAttribute("LPull") & ") (" & countBRow.GetAttribute("cpit") & ")", 4, 0, "lefttopright")
                    dBody3 = dBody3 & ThBorders(" ", 2, 0, "lefttopright")
                    dBody3 = dBody3 & ThBorders("Def", 0, 0, "lefttopright")
                    dBody3 = dBody3 & "</tr>"


                    ' The pitcher count rows run 0-0 through 3-2, twelve in all, each from COUNT.
                    ' The 0-0 row also carries the sub-column labels, and each later count row is
                    ' paired with one split row and one grid row.
                    dBody3 = dBody3 & "<tr>"
                    dBody3 = dBody3 & Th("0-0", 0, 0)
                    ' MatchupInfo(2) is written before the comparison because the comparison reads
                    ' it back and TdBGame receives the same array. The cell lights up only when
                    ' the live count is 0-0 and the caller marked the pitcher side with "pit".
                    MatchupInfo(2) = "c0-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    ' The count cell shows the COUNT attribute whose name equals the key just
                    ' stored, here c0-0. A missing attribute shows as an empty cell, since
                    ' GetAttribute returns an empty string.
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c0-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" ", 0, 0)
                    dBody3 = dBody3 & Th("L", 0, 0)
                    dBody3 = dBody3 & ThBorders("R", 0, 0, "right")
                    dBody3 = dBody3 & Th(" ", 0, 0)
                    dBody3 = dBody3 & ThBorders("Fst", 0, 0, "left")
                    dBody3 = dBody3 & ThBorders("Brk", 0, 0, "right")
                    dBody3 = dBody3 & Th("Fst", 0, 0)
                    dBody3 = dBody3 & ThBorders("Brk", 0, 0, "right")
                    dBody3 = dBody3 & Th("P", 0, 0)
                    dBody3 = dBody3 & Th("IF", 0, 0)
                    dBody3 = dBody3 & Th("OF", 0, 0)
                    dBody3 = dBody3 & ThBorders("Pw", 0, 0, "right")
                    dBody3 = dBody3 & Th("Bn", 0, 0)
                    dBody3 = dBody3 & ThBorders("HR", 0, 0, "right")
                    dBody3 = dBody3 & ThBorders("P", 0, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 0-1 pairs the count cell with the power split and the bold grade row,
                    ' whose grid argument is 0 rather than a row number.
                    dBody3 = dBody3 & "<tr>"    'row2
                    dBody3 = dBody3 & Th("0-1", 0, 0)
                    MatchupInfo(2) = "c0-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c0-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("Pw", 0, 0)
                    MatchupInfo(2) = "LPw"
                    ' Any slot-0 value containing "Pwr" lights the left-batter power cell when
                    ' Batting is "L". The next test picks the right-batter cell when Batting is
                    ' "R".
                    If InStr(MatchupInfo(0), "Pwr") > 0 And Batting = "L" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LPw"), 0, 0, "all", MatchupInfo, bswitch)
                    ' The right-hand split key; Batting selects which of the L or R cells gets the
                    ' flag, and never both.
                    MatchupInfo(2) = "RPw"
                    If InStr(MatchupInfo(0), "Pwr") And Batting = "R" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RPw"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" ", 0, 0)
                    ' These bold grade cells pass 0 as the final TdBGame argument, so none of them
                    ' is ever flagged. TildaParser is called with 12 and 0, the same arguments
                    ' used later for gridRow 0.
                    MatchupInfo(2) = "LFstGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim & "</b>", 12, 0), 0, 0, "left", MatchupInfo, 0)
                    MatchupInfo(2) = "LBrkGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim & "</b>", 12, 0), 0, 0, "right", MatchupInfo, 0)
                    MatchupInfo(2) = "RFstGrd"
                    ' Some grade cells go through Td, which receives no MatchupInfo. Only the
                    ' TdBGame cells in this row hand the key just stored in slot 2 onward.
                    dBody3 = dBody3 & Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim & "</b>", 12, 0), 0)
                    MatchupInfo(2) = "RBrkGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim & "</b>", 12, 0), 0, 0, "right", MatchupInfo, 0)
                    MatchupInfo(2) = "vsLHPGrd"
                    dBody3 = dBody3 & Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim & "</b>", 12, 0), 0)
                    MatchupInfo(2) = "vsIFLGrd"
                    dBody3 = dBody3 & Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim & "</b>", 12, 0), 0)
                    MatchupInfo(2) = "vsOFLGrd"
                    dBody3 = dBody3 & Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim & "</b>", 12, 0), 0)
                    MatchupInfo(2) = "PwrLGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim & "</b>", 12, 0), 0, 0, "right", MatchupInfo, 0)
                    MatchupInfo(2) = "BntGrd"
                    dBody3 = dBody3 & Td("<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim & "</b>", 12, 0), 0)
                    MatchupInfo(2) = "HnRGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim & "</b>", 12, 0), 0, 0, "right", MatchupInfo, 0)
                    MatchupInfo(2) = "PGrd"
                    ' FIELD/POS[1] is read for the pitcher's fielding grade. The hitter/fielder
                    ' layout uses POS[n] for position n, so the POS children are taken to be in
                    ' position-number order.
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim & "</b>", 12, 0), 0, 0, "right", MatchupInfo, 0)
                    dBody3 = dBody3 & "</tr>"

                    ' The 0-2 count row is joined with the pitcher-split P entry and grid row 2,
                    ' the first numbered grid line.
                    dBody3 = dBody3 & "<tr>"    '3 row  Fast and Break over L and R
                    dBody3 = dBody3 & Th("0-2", 0, 0) 'ball and strike count 
                    MatchupInfo(2) = "c0-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c0-2"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("P", 0, 0)
                    MatchupInfo(2) = "LP"
                    ' Infield match cells light up only when slot 0 contains "vsIF", slot 1 names
                    ' this exact position, and Batting picks the side. For example, Batting "L",
                    ' slot 0 "vsIF" and slot 1 "P" flag LP, while RP stays 0.
                    If Batting = "L" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "P" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LP"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RP"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "P" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RP"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' The visible label " 2" and the gridRow value are kept in step by hand.
                    ' Changing one without the other misaligns the label with the data TildaParser
                    ' returns.
                    dBody3 = dBody3 & Th(" 2", 0, 0)
                    gridRow = 2
                    MatchupInfo(2) = "LFst"
                    ' In grid rows the last TdBGame argument is the row number, not the 100/0
                    ' flag. Each grid cell passes gridRow to both TildaParser and TdBGame, and the
                    ' eleven columns read the same PITCH, HIT and FIELD nodes as the bold grade
                    ' row.
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    ' Each grid row ends with the same POS[1] pitcher-fielding lookup used in the
                    ' grade row, parsed at this row's index.
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 1-0 pairs with the catcher split, C, and grid row 3. It uses the same
                    ' infield highlight rule with slot 1 equal to "C".
                    dBody3 = dBody3 & "<tr>"    '4 row  Fast and Break LC and RC
                    dBody3 = dBody3 & Th("1-0", 0, 0)        '4 row 
                    MatchupInfo(2) = "c1-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c1-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("C", 0, 0)
                    MatchupInfo(2) = "LC"
                    ' For example, Batting "R", slot 0 "vsIF" and slot 1 "C" leave this left cell
                    ' at 0 and flag the RC cell below.
                    If Batting = "L" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "C" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LC"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RC"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "C" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RC"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 3: the same eleven XPath lookups as every other grid row, differing
                    ' only in the index passed to TildaParser and TdBGame.
                    dBody3 = dBody3 & Th(" 3", 0, 0)
                    gridRow = 3
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 1-1 pairs with the first-base split and grid row 4. The highlight
                    ' requires slot 1 to equal "1B" exactly.
                    dBody3 = dBody3 & "<tr>"    '5 row  Fast and Break LFst and RFst
                    dBody3 = dBody3 & Th("1-1", 0, 0)        '5 row 
                    MatchupInfo(2) = "c1-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c1-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("1B", 0, 0)
                    MatchupInfo(2) = "L1B"
                    If Batting = "L" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "1B" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("L1B"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "R1B"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "1B" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("R1B"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 4; the label " 4" and gridRow 4 must stay equal.
                    dBody3 = dBody3 & Th(" 4", 0, 0)
                    gridRow = 4
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 1-2 pairs with the second-base split and grid row 5. With Balls 1 and
                    ' Strikes 2, countFind is "c1-2" and this row's count cell is the one flagged
                    ' when slot 3 is "pit".
                    dBody3 = dBody3 & "<tr>"    '6 row  Fast and Break L1B and R1B
                    dBody3 = dBody3 & Th("1-2", 0, 0)
                    MatchupInfo(2) = "c1-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c1-2"), 0, 0, "right2", MatchupInfo, bswitch)

                    dBody3 = dBody3 & Th("2B", 0, 0)
                    MatchupInfo(2) = "L2B"
                    If Batting = "L" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "2B" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("L2B"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "R2B"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "2B" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("R2B"), 0, 0, "right2", MatchupInfo, bswitch)
                    ' Grid row 5 repeats the eleven-column pattern at index 5.
                    dBody3 = dBody3 & Th(" 5", 0, 0)
                    gridRow = 5
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 2-0 pairs with the third-base split and grid row 6, the last infield
                    ' position using the "vsIF" test.
                    dBody3 = dBody3 & "<tr>"    '7 row  Fast and Break L3B and R3B
                    dBody3 = dBody3 & Th("2-0", 0, 0)

                    MatchupInfo(2) = "c2-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c2-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("3B", 0, 0)
                    MatchupInfo(2) = "L3B"
                    If Batting = "L" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "3B" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("L3B"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "R3B"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "3B" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("R3B"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 6 at index 6.
                    dBody3 = dBody3 & Th(" 6", 0, 0)
                    gridRow = 6
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 2-1 pairs with the shortstop split and grid row 7, still under the
                    ' infield "vsIF" rule.
                    dBody3 = dBody3 & "<tr>"    '8 row  Fast and Break LSS and LSS
                    dBody3 = dBody3 & Th("2-1", 0, 0)
                    MatchupInfo(2) = "c2-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c2-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("SS", 0, 0)
                    MatchupInfo(2) = "LSS"
                    If Batting = "L" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "SS" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LSS"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RSS"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsIF") > 0 And MatchupInfo(1) = "SS" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RSS"), 0, 0, "right2", MatchupInfo, bswitch)
                    ' Grid row 7 at index 7.
                    dBody3 = dBody3 & Th(" 7", 0, 0)
                    gridRow = 7
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 2-2 starts the outfield splits. From here the match tests look for
                    ' "vsOF" in slot 0 instead of "vsIF".
                    dBody3 = dBody3 & "<tr>"    '9 row  Fast and Break LLF and RLF
                    dBody3 = dBody3 & Th("2-2", 0, 0)
                    MatchupInfo(2) = "c2-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c2-2"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("LF", 0, 0)
                    MatchupInfo(2) = "LLF"
                    ' For example, Batting "L", slot 0 containing "vsOF" and slot 1 "LF" flag LLF.
                    ' A "vsIF" matchup never lights an outfield cell.
                    If Batting = "L" And InStr(MatchupInfo(0), "vsOF") > 0 And MatchupInfo(1) = "LF" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If

                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LLF"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RLF"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsOF") > 0 And MatchupInfo(1) = "LF" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RLF"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 8 at index 8.
                    dBody3 = dBody3 & Th(" 8", 0, 0)
                    gridRow = 8
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 3-0 pairs with the center-field split and grid row 9, under the outfield
                    ' rule with slot 1 equal to "CF".
                    dBody3 = dBody3 & "<tr>"    '10 row  Fast and Break LCF and RCF
                    dBody3 = dBody3 & Th("3-0", 0, 0)
                    MatchupInfo(2) = "c3-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c3-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("CF", 0, 0)

                    MatchupInfo(2) = "LCF"
                    If Batting = "L" And InStr(MatchupInfo(0), "vsOF") > 0 And MatchupInfo(1) = "CF" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LCF"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RCF"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsOF") > 0 And MatchupInfo(1) = "CF" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RCF"), 0, 0, "right2", MatchupInfo, bswitch)
                    ' Grid row 9; labels up to 9 carry a leading space, and the two-digit labels
                    ' that follow do not.
                    dBody3 = dBody3 & Th(" 9", 0, 0)
                    gridRow = 9
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 3-1 pairs with the right-field split and grid row 10.
                    dBody3 = dBody3 & "<tr>"    '11 row  Fast and Break LRF and RRF
                    dBody3 = dBody3 & Th("3-1", 0, 0)

                    MatchupInfo(2) = "c3-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c3-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("RF", 0, 0)
                    MatchupInfo(2) = "LRF"
                    If Batting = "L" And InStr(MatchupInfo(0), "vsOF") > 0 And MatchupInfo(1) = "RF" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LRF"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RRF"
                    If Batting = "R" And InStr(MatchupInfo(0), "vsOF") > 0 And MatchupInfo(1) = "RF" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RRF"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 10 at index 10.
                    dBody3 = dBody3 & Th("10", 0, 0)
                    gridRow = 10
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Row 3-2, the last count row, pairs with the vsP split and grid row 11.
                    dBody3 = dBody3 & "<tr>"    '12 row  Fast and Break LLB and RLB
                    dBody3 = dBody3 & Th("3-2", 0, 0)
                    MatchupInfo(2) = "c3-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "pit" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countRow.GetAttribute("c3-2"), 0, 0, "right2", MatchupInfo, bswitch)

                    dBody3 = dBody3 & Th("vsP", 0, 0)
                    MatchupInfo(2) = "LvsP"
                    ' This test uses exact equality on slot 0, not InStr. Either "vsLHP" or
                    ' "vsRHP" qualifies, and Batting alone picks the side: slot 0 "vsRHP" with
                    ' Batting "L" still flags LvsP.
                    If (MatchupInfo(0) = "vsLHP" Or MatchupInfo(0) = "vsRHP") And Batting = "L" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LvsP"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RvsP"
                    If (MatchupInfo(0) = "vsLHP" Or MatchupInfo(0) = "vsRHP") And Batting = "R" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RvsP"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 11 at index 11.
                    dBody3 = dBody3 & Th("11", 0, 0)
                    gridRow = 11
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' The final pitcher row has no count. It holds the Bat cell, the park split
                    ' and the last grid row, 12.
                    dBody3 = dBody3 & "<tr>"    '13 row  Fast and Break PRKL and PRKR
                    dBody3 = dBody3 & ThBorders("Bat", 0, 0, "bottom")
                    MatchupInfo(2) = "Bat"
                    ' The Bat cell ignores the live count. It lights up whenever the caller set
                    ' slot 3 to "bat", so in any one call either this cell or a count cell can be
                    ' flagged, never both.
                    If MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    ' A fixed "99" value stands in the data position, with slot 2 set to "Bat" for
                    ' TdBGame.
                    dBody3 = dBody3 & TdBGame(plyr, "99", 0, 0, "bottomright", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("Prk", 0, 0)
                    MatchupInfo(2) = "LPrk"
                    ' The park split is flagged only for slot 0 exactly "Prk", with Batting
                    ' choosing the left or right cell.
                    If MatchupInfo(0) = "Prk" And Batting = "L" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("LPrk"), 0, 0, "all", MatchupInfo, bswitch)
                    MatchupInfo(2) = "RPrk"
                    If MatchupInfo(0) = "Prk" And Batting = "R" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, matchRow.GetAttribute("RPrk"), 0, 0, "right2", MatchupInfo, bswitch)

                    ' Grid row 12, the last. After its final cell, slot 2 holds "P", which is the
                    ' value the caller's array keeps once a pitcher card has been built.
                    dBody3 = dBody3 & Th("12", 0, 0)
                    gridRow = 12
                    MatchupInfo(2) = "LFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBFast").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "LBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RFst"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBFast").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "RBrk"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "P"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(1) & "]").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    dBody3 = dBody3 & "</tr>"

                    ' Season pitching headers; each label is passed 2, matching the 2 passed to
                    ' each Td in the next row so the columns align.
                    dBody3 = dBody3 & "<tr>"    '14 row  Fast and Break IP and Position
                    dBody3 = dBody3 & Th("IP", 2, 0)
                    dBody3 = dBody3 & Th("G/GS", 2, 0)
                    dBody3 = dBody3 & Th("W", 2, 0)
                    dBody3 = dBody3 & Th("L", 2, 0)
                    dBody3 = dBody3 & Th("Sv", 2, 0)
                    dBody3 = dBody3 & Th("ERA", 2, 0)
                    dBody3 = dBody3 & Th("Hits", 2, 0)
                    dBody3 = dBody3 & Th("BB/K", 2, 0)
                    dBody3 = dBody3 & Th("HR", 2, 0)
                    dBody3 = dBody3 & "</tr>"

                    dBody3 = dBody3 & "<tr>"    '15 row  Fast and Break IP and Position
                    ' Stat values are copied as stored, except ERA. Missing attributes give empty
                    ' cells.
                    dBody3 = dBody3 & Td(statRow.GetAttribute("IP"), 2)
                    ' Games and games started are trimmed and joined. For example, G "30" and GS
                    ' "28" give "30/28", and if both are missing the cell shows just "/".
                    dBody3 = dBody3 & Td(statRow.GetAttribute("G").Trim & "/" & statRow.GetAttribute("GS").Trim, 2)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("W"), 2)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("L"), 2)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("SV"), 2)
                    ' Val then Format pads ERA to two decimals. For example, "3.5" becomes "3.50",
                    ' and a missing or non-numeric value becomes "0.00".
                    dBody3 = dBody3 & Td(Format(Val(statRow.GetAttribute("ERA")), "0.00"), 2)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("HA"), 2)
                    ' Walks and strikeouts allowed come from BBA and SOA, joined as "BBA/SOA".
                    dBody3 = dBody3 & Td(statRow.GetAttribute("BBA") & "/" & statRow.GetAttribute("SOA"), 2)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("HRA"), 2)
                    dBody3 = dBody3 & "</tr>"
                Else                 'Now for when pitcher is not marked as a fielder
                    dBody3 = dBody3 & "<tr>"    'Now for when pitcher is not marked as a fielder
                    ' The hitter/fielder card starts with the same name and team header as the
                    ' pitcher card. Its rating columns are different: clutch, arm, catcher arm,
                    ' run, jump, steal and injury.
                    dBody3 = dBody3 & ThLeft(metRow.Attributes("first").InnerText.Trim & " " & metRow.Attributes("last").InnerText.Trim, 5, 0, "black2")
                    dBody3 = dBody3 & Th("Bts", 0, 0)
                    dBody3 = dBody3 & Th("Thr", 0, 0)
                    dBody3 = dBody3 & Th("CH", 0, 0)
                    dBody3 = dBody3 & Th("Arm", 0, 0)
                    ' The catcher heading depends on FindPos with "C". The Def heading further
                    ' down and the position loops use numeric codes instead, such as "2".
                    If FindPos(plyr, "C") > 0 Then
                        dBody3 = dBody3 & Th("C", 0, 0)
                    Else
                        dBody3 = dBody3 & Th(" ", 0, 0)
                    End If
                    dBody3 = dBody3 & Th("Run", 0, 0)
                    dBody3 = dBody3 & Th("Jmp", 0, 0)
                    dBody3 = dBody3 & Th("Stl", 0, 0)
                    dBody3 = dBody3 & Th("Inj", 0, 0)
                    dBody3 = dBody3 & Th("", 0, 0)
                    dBody3 = dBody3 & "</tr>" & vbCrLf

                    dBody3 = dBody3 & "<tr>"
                    ' Same team joining rule as in the pitcher card: MLB3 is appended only when
                    ' MLB2 is non-blank.
                    prTx = metRow.GetAttribute("MLB")
                    If metRow.GetAttribute("MLB2").Trim <> "" Then
                        prTx = prTx & " " & metRow.GetAttribute("MLB2").Trim               'Get up to 3 teams 
                        If metRow.GetAttribute("MLB3").Trim <> "" Then
                            prTx = prTx & " " & metRow.GetAttribute("MLB3").Trim
                        End If
                    End If
                    dBody3 = dBody3 & TdLeft(prTx, 4, 0, "left")
                    ' Same season fallback as the pitcher card. prTx is not cleared afterwards
                    ' because nothing later in this branch appends to it.
                    prTx = metRow.GetAttribute("season").Trim
                    If prTx = "" Then
                        prTx = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
                    End If
                    dBody3 = dBody3 & Td(prTx, 0)
                    dBody3 = dBody3 & Td(metRow.GetAttribute("bats"), 0)
                    dBody3 = dBody3 & Td(metRow.GetAttribute("throws"), 0)
                    ' Clutch, run, jump and steal come from HIT, while arm and injury come from
                    ' the player element.
                    dBody3 = dBody3 & Td(hitRow.GetAttribute("clutch"), 0)
                    dBody3 = dBody3 & Td(metRow.GetAttribute("arm"), 0)
                    ' The armC value appears only for catcher-eligible players. Everyone else gets
                    ' an empty cell so the row keeps its width.
                    If FindPos(plyr, "C") > 0 Then
                        dBody3 = dBody3 & Td(metRow.GetAttribute("armC"), 0)
                    Else
                        dBody3 = dBody3 & Td("", 0)
                    End If
                    dBody3 = dBody3 & Td(hitRow.GetAttribute("run"), 0)
                    dBody3 = dBody3 & Td(hitRow.GetAttribute("jump"), 0)
                    dBody3 = dBody3 & Td(hitRow.GetAttribute("steal"), 0)
                    dBody3 = dBody3 & Td(metRow.GetAttribute("inj"), 0)
                    dBody3 = dBody3 & Td("", 0)
                    dBody3 = dBody3 & "</tr>" & vbCrLf

                    dBody3 = dBody3 & "<tr>"
                    ' Group headings for the hitter card: count, the two pitcher-side halves,
                    ' bunt/hit-and-run, and defense.
                    dBody3 = dBody3 & ThBorders("Count", 2, 0, "lefttopright")
                    dBody3 = dBody3 & Th(" ", 0, 0)

                    ' The pitcher-side headings are flagged only in a park matchup, for the player
                    ' who is the current Hitter, on the side given by Throwing. For example, slot
                    ' 0 "Prk", Throwing "L" and plyr equal to Hitter flag the vsLHP heading.
                    If MatchupInfo(0) = "Prk" And Throwing = "L" And plyr = Hitter Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    ' The headings embed HIT's LPull and RPull values, such as "vsLHP (3)". Slot 2
                    ' is not updated here, so TdBGame receives whatever key was stored last.
                    dBody3 = dBody3 & TdBGame(plyr, "vsLHP (" & hitRow.GetAttribute("LPull") & ")", 4, 0, "lefttopright", MatchupInfo, bswitch)
                    If MatchupInfo(0) = "Prk" And Throwing = "R" And plyr = Hitter Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, "vsRHP (" & hitRow.GetAttribute("RPull") & ")", 4, 0, "lefttopright", MatchupInfo, bswitch)


                    dBody3 = dBody3 & ThBorders(" ", 2, 0, "lefttopright")
                    ' A catcher-eligible player gets the callGame attribute of FIELD/POS[2] in the
                    ' Def heading. This assumes POS[2] exists whenever FindPos reports position 2.
                    If FindPos(plyr, CStr(2)) > 0 Then
                        posCalls = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[2]")
                        dBody3 = dBody3 & ThBorders("Def call " & posCalls.GetAttribute("callGame").Trim, 4, 0, "lefttopright")
                    Else
                        dBody3 = dBody3 & ThBorders("Def", 4, 0, "lefttopright")
                    End If
                    dBody3 = dBody3 & "</tr>"
                    'Row1
                    dBody3 = dBody3 & "<tr>"
                    ' Hitter count rows read COUNTB instead of COUNT and light up only when slot 3
                    ' is "bat". This is the reverse of the pitcher card.
                    dBody3 = dBody3 & Th("0-0", 0, 0)
                    MatchupInfo(2) = "c0-0"
                    ' For example, Balls 0, Strikes 0 and slot 3 "bat" flag this cell. Slot 3
                    ' "pit" never flags a hitter count cell.
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c0-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" ", 0, 0)
                    dBody3 = dBody3 & ThBorders("P", 0, 0, "left")
                    dBody3 = dBody3 & Th("IF", 0, 0)
                    dBody3 = dBody3 & Th("OF", 0, 0)
                    dBody3 = dBody3 & ThBorders("Pw", 0, 0, "right")
                    dBody3 = dBody3 & ThBorders("P", 0, 0, "left")
                    dBody3 = dBody3 & Th("IF", 0, 0)
                    dBody3 = dBody3 & Th("OF", 0, 0)
                    dBody3 = dBody3 & ThBorders("Pw", 0, 0, "right")
                    dBody3 = dBody3 & ThBorders("Bn", 0, 0, "left")
                    dBody3 = dBody3 & ThBorders("HR", 0, 0, "right")
                    ' The positions loop adds one heading per eligible position from 2 to 9, using
                    ' PosByNum for the label. The fourth heading found gets a right border to
                    ' close the defense block.
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            posCounter = posCounter + 1
                            If posCounter = 4 Then
                                dBody3 = dBody3 & ThBorders(PosByNum(posCntr), 0, 0, "right")
                            Else
                                dBody3 = dBody3 & Th(PosByNum(posCntr), 0, 0)
                            End If
                        End If
                    Next posCntr
                    ' The count becomes padding for a four-wide defense block. Two positions give
                    ' 2 blank columns, four give 0, and five or more give a negative number that
                    ' is clamped to 0.
                    posCounter = 4 - posCounter
                    If posCounter < 1 Then posCounter = 0
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"
                    'Row2 
                    dBody3 = dBody3 & "<tr>"    '1 row 
                    ' Row 0-1 holds the bold grade row for both pitcher sides, bunt/hit-and-run,
                    ' and the position grades.
                    dBody3 = dBody3 & ThBorders("0-1", 0, 0, "left")
                    MatchupInfo(2) = "c0-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c0-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" ", 0, 0)
                    ' gridRow 0 is passed to TildaParser for the bold grades, while TdBGame gets a
                    ' literal 0 or bswitch, so grade cells are never marked with a row.
                    gridRow = 0
                    MatchupInfo(2) = "vsLHPGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "left", MatchupInfo, 0)
                    MatchupInfo(2) = "vsIFLGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "none", MatchupInfo, 0)
                    MatchupInfo(2) = "vsOFLGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "none", MatchupInfo, 0)
                    MatchupInfo(2) = "PwrLGrd"
                    ' Same park rule as the headings: only PwrLGrd, then PwrRGrd, can be flagged
                    ' in this grade row, and only for the current Hitter.
                    If MatchupInfo(0) = "Prk" And Throwing = "L" And plyr = Hitter Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "right", MatchupInfo, bswitch)

                    ' The right-handed-pitcher half reads vsRHP, vsRIF, vsROF and vsRPwr,
                    ' mirroring the left half's element names.
                    MatchupInfo(2) = "vsRHPGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "left", MatchupInfo, 0)
                    MatchupInfo(2) = "vsIFRGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "none", MatchupInfo, 0)
                    MatchupInfo(2) = "vsOFRGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "none", MatchupInfo, 0)
                    MatchupInfo(2) = "PwrRGrd"
                    If MatchupInfo(0) = "Prk" And Throwing = "R" And plyr = Hitter Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "right", MatchupInfo, bswitch)

                    ' Bunt opens and hit-and-run closes the bordered pair, using the same
                    ' left/right border values as the group heading above them.
                    MatchupInfo(2) = "BntGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "left", MatchupInfo, 0)
                    MatchupInfo(2) = "HnRGrd"
                    dBody3 = dBody3 & TdBGame(plyr, "<b>" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim & "</b>", 12, gridRow), 0, 0, "right", MatchupInfo, 0)
                    ' The reset is required because posCounter still holds the padding from the
                    ' header row. Counting on from that value would put the right border on the
                    ' wrong position.
                    posCounter = 0
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            posCounter = posCounter + 1
                            If posCounter = 4 Then
                                ' Position grades here come from the player's "pos" plus number
                                ' attribute, such as pos6, not from FIELD/POS, which the grid rows
                                ' use.
                                MatchupInfo(2) = """" & PosByNum(posCntr) & "Grd" & """"
                                dBody3 = dBody3 & TdBGame(plyr, "<b>" & metRow.GetAttribute("pos" & CStr(posCntr)) & "</b>", 0, 0, "right", MatchupInfo, 0)
                            Else
                                MatchupInfo(2) = """" & PosByNum(posCntr) & "Grd" & """"
                                dBody3 = dBody3 & TdBGame(plyr, "<b>" & metRow.GetAttribute("pos" & CStr(posCntr)) & "</b>", 0, 0, "none", MatchupInfo, 0)
                            End If
                        End If
                    Next posCntr
                    ' The padding is computed again from the same loop, and every later row reuses
                    ' this value without counting again. Every later row therefore gets the same
                    ' blank width as the header.
                    posCounter = 4 - posCounter
                    If posCounter < 1 Then posCounter = 0
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"


                    ' Row 0-2 starts the numbered hitter grid at 2. Each row from 0-2 through 3-2
                    ' pairs one COUNTB cell with grid rows 2 to 11.
                    dBody3 = dBody3 & "<tr>"    '3 row
                    dBody3 = dBody3 & Th("0-2", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c0-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c0-2"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 2", 0, 0)
                    gridRow = 2
                    MatchupInfo(2) = "vsLHP"
                    ' Left-pitcher half of a grid row. It runs four columns, from a left2 border
                    ' to a right2 border.
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIRL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    ' Right-pitcher half of the row, built the same way from the R-side elements.
                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    ' Bunt and hit-and-run grid cells close the fixed columns before the variable
                    ' position cells.
                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    ' One cell per eligible position. XPath POS[posCntr] must hold position
                    ' posCntr's data, so for example shortstop, number 6, reads FIELD/POS[6].
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)                            'Mark positions played 4
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    ' Pads the row to the same width as the header, using the posCounter value
                    ' left from the grade row.
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 1-0 pairs with grid row 3. The rest of the row repeats the left half,
                    ' right half, bunt/hit-and-run and position pattern.
                    dBody3 = dBody3 & "<tr>"    '4 row
                    dBody3 = dBody3 & Th("1-0", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c1-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c1-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 3", 0, 0)
                    gridRow = 3
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 1-1 pairs with grid row 4.
                    dBody3 = dBody3 & "<tr>"    '5 row
                    dBody3 = dBody3 & Th("1-1", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c1-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c1-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 4", 0, 0)
                    gridRow = 4
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 1-2 pairs with grid row 5.
                    dBody3 = dBody3 & "<tr>"    '6 row
                    dBody3 = dBody3 & Th("1-2", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c1-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c1-2"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 5", 0, 0)
                    gridRow = 5
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 2-0 pairs with grid row 6.
                    dBody3 = dBody3 & "<tr>"    '7 row
                    dBody3 = dBody3 & Th("2-0", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c2-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c2-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 6", 0, 0)
                    gridRow = 6
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 2-1 pairs with grid row 7. With Balls 2 and Strikes 1 and slot 3 "bat",
                    ' this row's COUNTB cell is the one flagged.
                    dBody3 = dBody3 & "<tr>"    '8 row
                    dBody3 = dBody3 & Th("2-1", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c2-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c2-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 7", 0, 0)
                    gridRow = 7
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 2-2 pairs with grid row 8.
                    dBody3 = dBody3 & "<tr>"    '9 row
                    dBody3 = dBody3 & Th("2-2", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c2-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c2-2"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 8", 0, 0)
                    gridRow = 8
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 3-0 pairs with grid row 9.
                    dBody3 = dBody3 & "<tr>"    '10 row
                    dBody3 = dBody3 & Th("3-0", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c3-0"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c3-0"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th(" 9", 0, 0)
                    gridRow = 9
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 3-1 pairs with grid row 10.
                    dBody3 = dBody3 & "<tr>"    '11 row
                    dBody3 = dBody3 & Th("3-1", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c3-1"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c3-1"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("10", 0, 0)
                    gridRow = 10
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' Row 3-2, the last count, pairs with grid row 11.
                    dBody3 = dBody3 & "<tr>"    '12 row
                    dBody3 = dBody3 & Th("3-2", 0, 0)    'balls and strikes
                    MatchupInfo(2) = "c3-2"
                    If countFind = MatchupInfo(2) And MatchupInfo(3) = "bat" Then
                        bswitch = 100
                    Else
                        bswitch = 0
                    End If
                    dBody3 = dBody3 & TdBGame(plyr, countBRow.GetAttribute("c3-2"), 0, 0, "right2", MatchupInfo, bswitch)
                    dBody3 = dBody3 & Th("11", 0, 0)
                    gridRow = 11
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "right")
                    dBody3 = dBody3 & "</tr>"

                    ' The final grid row has no count. A blank cell with bottom and right borders
                    ' closes the count column instead.
                    dBody3 = dBody3 & "<tr>"    '13 row
                    dBody3 = dBody3 & ThBorders(" ", 2, 0, "rightbottom")
                    dBody3 = dBody3 & Th("12", 0, 0)
                    gridRow = 12
                    MatchupInfo(2) = "vsLHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLOF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrL"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsLPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "vsRHP"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRHP").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsIFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRIF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "vsOFR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsROF").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                    MatchupInfo(2) = "PwrR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/vsRPwr").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)

                    MatchupInfo(2) = "Bnt"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/Bunt").InnerText.Trim, 12, gridRow), 0, 0, "left2", MatchupInfo, gridRow)
                    MatchupInfo(2) = "HnR"
                    dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/HIT/HnR").InnerText.Trim, 12, gridRow), 0, 0, "right2", MatchupInfo, gridRow)
                    For posCntr = 2 To 9
                        If FindPos(plyr, CStr(posCntr)) > 0 Then
                            MatchupInfo(2) = PosByNum(posCntr)
                            dBody3 = dBody3 & TdBGame(plyr, TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & plyr & "]/FIELD/POS[" & CStr(posCntr) & "]").InnerText.Trim, 12, gridRow), 0, 0, "all", MatchupInfo, gridRow)
                        End If
                    Next posCntr
                    ' The padding here uses a bottom-and-right border to close the defense block's
                    ' lower edge, unlike the right-only padding in earlier rows.
                    If posCounter > 0 Then dBody3 = dBody3 & ThBorders(" ", posCounter, 0, "rightbottom")
                    dBody3 = dBody3 & "</tr>"

                    ' Season batting headers; the first, blank heading is passed 3 and lines up
                    ' with the empty three-wide data cell below.
                    dBody3 = dBody3 & "<tr>"    '14 row
                    dBody3 = dBody3 & Th("&nbsp;", 3, 0)
                    dBody3 = dBody3 & Th("Avg", 1, 0)
                    dBody3 = dBody3 & Th("AB", 1, 0)
                    dBody3 = dBody3 & Th("DO", 1, 0)
                    dBody3 = dBody3 & Th("TR", 1, 0)
                    dBody3 = dBody3 & Th("HR", 1, 0)
                    dBody3 = dBody3 & Th("RBI", 1, 0)
                    dBody3 = dBody3 & Th("SB", 1, 0)
                    dBody3 = dBody3 & Th("CS", 1, 0)
                    dBody3 = dBody3 & Th("BB", 1, 0)
                    dBody3 = dBody3 & Th("SO", 1, 0)
                    dBody3 = dBody3 & Th("OBP", 1, 0)
                    dBody3 = dBody3 & Th("SLG", 1, 0)
                    dBody3 = dBody3 & Th("OPS", 1, 0)
                    dBody3 = dBody3 & "</tr>"

                    dBody3 = dBody3 & "<tr>"    '15 row
                    dBody3 = dBody3 & Td("", 3)
                    ' Batting stats are written exactly as stored, with no formatting, unlike the
                    ' pitcher card's ERA.
                    dBody3 = dBody3 & Td(statRow.GetAttribute("AVG"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("AB"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("DO"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("TR"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("HR"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("RBI"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("SB"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("CS"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("BB"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("SO"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("OBP"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("SLG"), 1)
                    dBody3 = dBody3 & Td(statRow.GetAttribute("OPS"), 1)
                    dBody3 = dBody3 & "</tr>"

                End If

        End Select


        dBody3 = dBody3 & "</tr>" & vbCrLf
        dBody3 = dBody3 & "<tr><tfoot>"
        dBody3 = dBody3 & "<td colspan='10'> </td>"
        dBody3 = dBody3 & "<td colspan='8'>" & "&copy; " & xmlBB.SelectSingleNode("/LEAGUEDATA/COPYRIGHT").InnerText.Trim & " zalbeVan" & "</td>"
        dBody3 = dBody3 & "</tfoot></tr>"
        dBody3 = dBody3 & "</TABLE>" & vbCrLf
        ' The table is wrapped in the head built at the start and the closing tags, giving a
        ' complete page in one string.
        dBody3 = body1 & vbCrLf & dBody3 & vbCrLf & endbody1 & vbCrLf

        ' Again only Case Else exists, so the target pane is chosen by the If chain alone.
        Select Case typ
            Case Else
                ' The pitcher pane is used only when typ is "P" and plyr is the current Pitcher. A
                ' "P" request for any other player falls through to the fielder notice.
                If plyr = Pitcher And typ = "P" Then
                    ' Output mode creates or truncates the fixed tmpPit.htm, so each pitcher
                    ' render replaces the previous one. The file is closed before Navigate so the
                    ' browser reads finished content.
                    FileOpen(fileNum, Application.StartupPath & "\tmpPit.htm", OpenMode.Output, OpenAccess.Write)
                    Print(fileNum, dBody3)
                    FileClose(fileNum)
                    ' The browser control loads the file just written by path. Writing and
                    ' navigating again refreshes the pitcher card.
                    wbPitcher.Navigate(Application.StartupPath & "\tmpPit.htm")
                    wbPitcher.BringToFront()
                    ' PerformClick raises the toolbar button's Click handler as if the user had
                    ' pressed it. The pitcher branch also brings its browser to the front first.
                    tbBtnDisplayPlayerP.PerformClick()
                    Me.GroupBox1.BringToFront()
                ElseIf plyr = Hitter And typ = "H" Then
                    ' The hitter card goes to tmpHit.htm and the hitter pane only when typ is "H"
                    ' and plyr equals the current Hitter.
                    FileOpen(fileNum, Application.StartupPath & "\tmpHit.htm", OpenMode.Output, OpenAccess.Write)
                    Print(fileNum, dBody3)
                    FileClose(fileNum)
                    wbHitter.Navigate(Application.StartupPath & "\tmpHit.htm")
                    tbBtnDisplayPlayerP.PerformClick()
                    Me.GroupBox1.BringToFront()
                ElseIf plyr = DefenseNumber(Defender) And Not isPit And typ = "F" Then
                    FileOpen(fileNum, Application.StartupPath & "\tmpFld.htm", OpenMode.Output, OpenAccess.Write)
                    Print(fileNum, dBody3)
                    FileClose(fileNum)
                    wbFielder.Navigate(Application.StartupPath & "\tmpFld.htm")
                    tbBtnDisplayPlayerP.PerformClick()
                    Me.GroupBox1.BringToFront()
                Else
                    ' The fallback replaces the whole built card with a one-line notice and writes
                    ' it to tmpFld.htm. Any request that is not a matching pitcher, hitter or
                    ' fielder call, including every isPit case, overwrites the fielder pane this
                    ' way.
                    dBody3 = "Play result did not involve a fielder."
                    dBody3 = body1 & vbCrLf & dBody3 & vbCrLf & endbody1 & vbCrLf
                    FileOpen(fileNum, Application.StartupPath & "\tmpFld.htm", OpenMode.Output, OpenAccess.Write)
                    Print(fileNum, dBody3)
                    FileClose(fileNum)
                    wbFielder.Navigate(Application.StartupPath & "\tmpFld.htm")
                    tbBtnDisplayPlayerP.PerformClick()
                    Me.GroupBox1.BringToFront()
                End If
        End Select

    End Sub

#End Region
End Class
