' Builds an HTML fragment with two sortable tables for one team, a batting table and then a
' pitching table, from PlayerStats2, whose first index is a player number and second a stat
' column. Player numbers come from PLAYER nodes 1 to 100 under TEAMDATA[Tm] in xmlBB. Each
' qualifying player gets one row, and a totals footer is added when any row qualified. The
' accumulator PTA sums every column of the included rows so the footer can recompute rates from
' team counts, and it is cleared between the two tables. Most figures are sums of fixed column
' groups, and the batting and pitching sections read the same column indices under different
' header labels.
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.IO.Compression
Imports System.Xml.XPath

Partial Module stuff
    ''' <summary>
    ''' Returns the concatenated HTML for both tables. Tm is spliced directly into the XPath, so it
    ''' is a 1-based TEAMDATA position. Gms is printed as the GS total of the batting footer. chk
    ''' decides whether players for whom FindPos(nn, "1") is nonzero appear in the batting table.
    ''' </summary>
    Public Function ShowStatsExtractedTimeHTML(pb As System.Windows.Forms.ToolStripProgressBar, tb As System.Windows.Forms.TextBox, lbl As System.Windows.Forms.ToolStripTextBox, wb As System.Windows.Forms.WebBrowser, chk As System.Windows.Forms.CheckBox, chk2 As System.Windows.Forms.CheckBox, chk3 As System.Windows.Forms.CheckBox, PlayerStats2(,) As Integer, Tm As Integer, Gms As Integer) As String
        Dim j As Short
        Dim k As Integer
        Dim fi As String = ""
        Dim rd As String = ""
        ' Holds OPS, built in two steps as OBP plus SLG.
        Dim ss As Single
        Dim PTS(50) As Integer, PTO(50) As Integer, ot As Boolean = False
        Dim FF As Short
        ' Pitching intermediates, reused for each row and for the footer: tpa is the at-bat
        ' denominator for OBA, tpi is innings as outs / 3, and tpapa is walks plus hits for WHIP.
        Dim tpa As Integer, tpi As Single, tpapa As Integer
        ' Running per-column sums over the rows included in the current table. Index k of PTA
        ' matches column k of PlayerStats2.
        Dim PTA() As Integer

        FF = FreeFile()
        tpa = 0
        tpi = 0.0
        tpapa = 0
        k = 0

        ' 101 slots, indices 0 to 100, matching the k loops and the Array.Clear length below.
        ' PlayerStats2 must therefore have at least 101 columns.
        ReDim PTA(100)

        fi = fi & "<table class='sortable' width='95%'>" & vbNewLine
        fi = fi & "<thead>" & vbNewLine
        fi = fi & "<tr>" & vbNewLine
        fi = fi & Th("Player", 3)
        fi = fi & Th("G")
        fi = fi & Th("GS")
        fi = fi & Th("AB")
        fi = fi & Th("R")
        fi = fi & Th("H")
        fi = fi & Th("TB")
        fi = fi & Th("DO")
        fi = fi & Th("TR")
        fi = fi & Th("HR")
        fi = fi & Th("RBI")
        fi = fi & Th("BB")
        fi = fi & Th("IBB")
        fi = fi & Th("SO")
        fi = fi & Th("HBP")
        fi = fi & Th("SH")
        fi = fi & Th("SF")
        fi = fi & Th("GDP")
        fi = fi & Th("SB")
        fi = fi & Th("CS")
        fi = fi & Th("Avg")
        fi = fi & Th("OBP")
        fi = fi & Th("SLG")
        fi = fi & Th("OPS")
        fi = fi & "</tr>" & vbNewLine
        fi = fi & "</thead>" & vbNewLine

        ' Always probes exactly 100 player slots. SelectSingleNode returns Nothing for a missing
        ' node, so reading InnerText requires the team to have at least that many PLAYER children.
        For j = 1 To 100
            ' Lets pending window messages be processed while the long string is being built.
            Application.DoEvents()

            '/LEAGUEDATA/LEAGUE/TEAMDATA[x]/PLAYERS/PLAYER[x]

            Dim nn As Short = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim))

            ' Val of empty or non-numeric text gives 0, so a zero player number marks an empty
            ' slot and is skipped.
            If nn <> 0 Then
                ' And binds tighter than Or, so a player qualifies when column 40 is nonzero and
                ' either FindPos returns 0 or chk is checked. Requiring column 40 nonzero also
                ' keeps the OBP denominator of every row away from zero.
                If PlayerStats2(nn, 40) <> 0 And
                    (FindPos(nn, "1") = 0 Or FindPos(nn, "1") <> 0 And chk.Checked = True) Then

                    ' Sums all 101 columns, not just the displayed ones, because the footer reads
                    ' its totals only from PTA.
                    For k = 0 To 100
                        PTA(k) = PTA(k) + PlayerStats2(nn, k)
                    Next k

                    '71 = games
                    '72 = games started
                    fi = fi & "  <TR>"
                    fi = fi & TdLeft(ExtractLastName(nn) & ", " & ExtractFirstName(nn), 3)
                    fi = fi & "<TD>" & PlayerStats2(nn, 71).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 72).ToString & "</TD>"
                    ' AB is column 40 minus the BB (44), HBP (45), SF (60) and SH (36) columns, as
                    ' the header order maps them. For example, 50 - 5 - 1 - 2 - 1 = 41.
                    fi = fi & "<TD>" & (PlayerStats2(nn, 40) - PlayerStats2(nn, 44) - PlayerStats2(nn, 45) - PlayerStats2(nn, 60) - PlayerStats2(nn, 36)).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 31).ToString & "</TD>"
                    ' Hits are 20 columns: 11 to 19, the DO group (23, 25, 27, 28, 29), the TR
                    ' group (37 to 39) and the HR group (47 to 49).
                    fi = fi & "<TD>" & (PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)).ToString & "</TD>"

                    ' Total bases weight those same groups 1, 2, 3 and 4. With 5 in columns 11 to
                    ' 19, 2 doubles, 1 triple and 1 home run, H = 9 and TB = 5 + 4 + 3 + 4 = 16.
                    fi = fi & "<TD>" & (PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) * 2 + PlayerStats2(nn, 25) * 2 + PlayerStats2(nn, 27) * 2 + PlayerStats2(nn, 28) * 2 + PlayerStats2(nn, 29) * 2 + PlayerStats2(nn, 37) * 3 + PlayerStats2(nn, 38) * 3 + PlayerStats2(nn, 39) * 3 + PlayerStats2(nn, 47) * 4 + PlayerStats2(nn, 48) * 4 + PlayerStats2(nn, 49) * 4) & "</TD>"
                    fi = fi & "<TD>" & (PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29)).ToString & "</TD>"
                    fi = fi & "<TD>" & (PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39)).ToString & "</TD>"
                    fi = fi & "<TD>" & (PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 50).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 44).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 30).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 43).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 45).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 36).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 60).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 61).ToString & "</TD>"
                    ' SB is the sum of two columns, 26 and 32, in both the row and the footer.
                    fi = fi & "<TD>" & (PlayerStats2(nn, 26) + PlayerStats2(nn, 32)).ToString & "</TD>"
                    fi = fi & "<TD>" & PlayerStats2(nn, 34).ToString & "</TD>"

                    '''''''''''''''''''''''   AVG    
                    fi = fi & "<TD>" & Format((PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)) / (PlayerStats2(nn, 40) - PlayerStats2(nn, 44) - PlayerStats2(nn, 45) - PlayerStats2(nn, 60) - PlayerStats2(nn, 36)), ".000") & "</TD>"

                    '''''''''''''''''''''''   OBP   
                    fi = fi & "<TD>" & Format((PlayerStats2(nn, 44) + PlayerStats2(nn, 45) + PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)) / PlayerStats2(nn, 40), ".000") & "</TD>"

                    '''''''''''''''''''''''   SLG   
                    fi = fi & "<TD>" & Format((PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) * 2 + PlayerStats2(nn, 25) * 2 + PlayerStats2(nn, 27) * 2 + PlayerStats2(nn, 28) * 2 + PlayerStats2(nn, 29) * 2 + PlayerStats2(nn, 37) * 3 + PlayerStats2(nn, 38) * 3 + PlayerStats2(nn, 39) * 3 + PlayerStats2(nn, 47) * 4 + PlayerStats2(nn, 48) * 4 + PlayerStats2(nn, 49) * 4) / (PlayerStats2(nn, 40) - PlayerStats2(nn, 44) - PlayerStats2(nn, 45) - PlayerStats2(nn, 60) - PlayerStats2(nn, 36)), ".000") & "</TD>"

                    '''''''''''''''''''''''   OPS   
                    ss = (PlayerStats2(nn, 44) + PlayerStats2(nn, 45) + PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)) / PlayerStats2(nn, 40)
                    ' Adds SLG to the OBP already in ss, using the same expressions as the two
                    ' cells above, so OPS always equals the sum of those two unrounded values.
                    ss = ss + (PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) * 2 + PlayerStats2(nn, 25) * 2 + PlayerStats2(nn, 27) * 2 + PlayerStats2(nn, 28) * 2 + PlayerStats2(nn, 29) * 2 + PlayerStats2(nn, 37) * 3 + PlayerStats2(nn, 38) * 3 + PlayerStats2(nn, 39) * 3 + PlayerStats2(nn, 47) * 4 + PlayerStats2(nn, 48) * 4 + PlayerStats2(nn, 49) * 4) / (PlayerStats2(nn, 40) - PlayerStats2(nn, 44) - PlayerStats2(nn, 45) - PlayerStats2(nn, 60) - PlayerStats2(nn, 36))
                    fi = fi & "<TD>" & Format(ss, ".000") & "</TD>"
                    fi = fi & "  </TR>" & vbNewLine

                End If
            End If
        Next

        ' The footer appears only when at least one included row had a nonzero column 40, which
        ' keeps the OBP denominator nonzero.
        If PTA(40) <> 0 Then
            fi = fi & " <tfoot class='BIG'>"
            fi = fi & "  <TR>"
            fi = fi & TdCHighlightB("Totals", "highlightgray", 3)
            fi = fi & TdCHighlightB(PTA(71).ToString, "highlightgray")
            ' Unlike the other totals, the GS cell shows the Gms argument rather than the summed
            ' column 72.
            fi = fi & TdCHighlightB(Gms, "highlightgray")
            fi = fi & TdCHighlightB((PTA(40) - PTA(44) - PTA(45) - PTA(60) - PTA(36)).ToString, "highlightgray")
            fi = fi & TdCHighlightB(PTA(31).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)).ToString, "highlightgray")

            fi = fi & TdCHighlightB((PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) * 2 + PTA(25) * 2 + PTA(27) * 2 + PTA(28) * 2 + PTA(29) * 2 + PTA(37) * 3 + PTA(38) * 3 + PTA(39) * 3 + PTA(47) * 4 + PTA(48) * 4 + PTA(49) * 4).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(37) + PTA(38) + PTA(39)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(47) + PTA(48) + PTA(49)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(50)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(44)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(30)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(43)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(45)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(36)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(60)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(61)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(32) + PTA(26)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(34)).ToString, "highlightgray")

            '''''''''''''''''''''''   AVG    
            fi = fi & TdCHighlightB(Format((PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)) / (PTA(40) - PTA(44) - PTA(45) - PTA(60) - PTA(36)), ".000"), "highlightgray")

            '''''''''''''''''''''''   OBP   
            fi = fi & TdCHighlightB(Format((PTA(44) + PTA(45) + PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)) / PTA(40), ".000"), "highlightgray")

            '''''''''''''''''''''''   SLG   
            fi = fi & TdCHighlightB(Format((PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) * 2 + PTA(25) * 2 + PTA(27) * 2 + PTA(28) * 2 + PTA(29) * 2 + PTA(37) * 3 + PTA(38) * 3 + PTA(39) * 3 + PTA(47) * 4 + PTA(48) * 4 + PTA(49) * 4) / (PTA(40) - PTA(44) - PTA(45) - PTA(60) - PTA(36)), ".000"), "highlightgray")

            '''''''''''''''''''''''   OPS   
            ss = (PTA(44) + PTA(45) + PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)) / PTA(40)
            ss = ss + (PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) * 2 + PTA(25) * 2 + PTA(27) * 2 + PTA(28) * 2 + PTA(29) * 2 + PTA(37) * 3 + PTA(38) * 3 + PTA(39) * 3 + PTA(47) * 4 + PTA(48) * 4 + PTA(49) * 4) / (PTA(40) - PTA(44) - PTA(45) - PTA(60) - PTA(36))
            fi = fi & TdCHighlightB(Format(ss, ".000"), "highlightgray")

            fi = fi & "  </TR>" & vbNewLine
            fi = fi & " </tfoot>"
        End If
        ' Closes the batting table whether or not a footer was written. An empty tbody-less table
        ' still renders its header.
        fi = fi & "</TABLE>" & vbNewLine
        fi = fi & "<p>" & vbNewLine

        fi = fi & "<table class='sortable' width='95%'>" & vbNewLine
        fi = fi & "<thead>" & vbNewLine
        fi = fi & "<tr>" & vbNewLine
        fi = fi & Th("Pitchers", 3)
        fi = fi & Th("G")
        fi = fi & Th("GS")
        fi = fi & Th("W")
        fi = fi & Th("L")
        fi = fi & Th("Sv")
        fi = fi & Th("IP")
        fi = fi & Th("BF")
        fi = fi & Th("BB")
        fi = fi & Th("IBB")
        fi = fi & Th("SO")
        fi = fi & Th("R")
        fi = fi & Th("ER")
        fi = fi & Th("H")
        fi = fi & Th("HR")
        fi = fi & Th("HB")
        fi = fi & Th("WP")
        fi = fi & Th("BK")
        fi = fi & Th("PPB")
        fi = fi & Th("GDP")
        fi = fi & Th("CG")
        fi = fi & Th("SHO")
        fi = fi & Th("OBA")
        fi = fi & Th("WHIP")
        fi = fi & Th("ERA")
        fi = fi & "</tr>" & vbNewLine
        fi = fi & "</thead>" & vbNewLine

        ' Resets all 101 sums so the pitching footer does not include the batting totals.
        Array.Clear(PTA, 0, 101)

        For j = 1 To 100
            Application.DoEvents()

            '/LEAGUEDATA/LEAGUE/TEAMDATA[x]/PLAYERS/PLAYER[x]

            Dim nn As Short = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim))

            If nn <> 0 Then
                ' Pitchers qualify on a nonzero column 70, with no chk filter, so one player can
                ' appear in both tables.
                If PlayerStats2(nn, 70) <> 0 Then
                    For k = 0 To 100
                        PTA(k) = PTA(k) + PlayerStats2(nn, k)
                    Next k

                    fi = fi & "  <TR>"
                    fi = fi & TdLeft(ExtractLastName(nn) & ", " & ExtractFirstName(nn), 3)
                    fi = fi & "<TD>" & PlayerStats2(nn, 71).ToString & "</TD>"   'games
                    fi = fi & "<TD>" & PlayerStats2(nn, 72).ToString & "</TD>"   'games started
                    fi = fi & "<td>" & PlayerStats2(nn, 81).ToString & "</td>"  'wins
                    fi = fi & "<td>" & PlayerStats2(nn, 82).ToString & "</td>"  'losses
                    fi = fi & "<td>" & PlayerStats2(nn, 83).ToString & "</td>"  'saves
                    ' Column 70 counts outs, shown as whole innings, a dot, then the leftover
                    ' outs. For example, 20 outs gives 20 \ 3 = 6 and 20 Mod 3 = 2, shown as
                    ' "6.2".
                    fi = fi & "<TD>" & (PlayerStats2(nn, 70) \ 3).ToString & "." & (PlayerStats2(nn, 70) Mod 3).ToString & "</TD>"     'ip
                    fi = fi & "<TD>" & (PlayerStats2(nn, 40)).ToString & "</TD>"   'BF
                    fi = fi & "<TD>" & (PlayerStats2(nn, 44)).ToString & "</TD>"   'BB
                    fi = fi & "<TD>" & (PlayerStats2(nn, 30)).ToString & "</TD>"   'IBB
                    fi = fi & "<TD>" & (PlayerStats2(nn, 43)).ToString & "</TD>"   'SO
                    fi = fi & "<TD>" & (PlayerStats2(nn, 62)).ToString & "</TD>"   'R
                    fi = fi & "<TD>" & (PlayerStats2(nn, 63)).ToString & "</TD>"   'ER
                    ' Pitching H adds columns 33 and 35 to the 20 batting hit columns, so it can
                    ' exceed the batting H built from the same row.
                    fi = fi & "<TD>" & (PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 33) + PlayerStats2(nn, 35) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)).ToString & "</TD>"   'H
                    fi = fi & "<TD>" & (PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)).ToString & "</TD>"   'HR
                    fi = fi & "<TD>" & (PlayerStats2(nn, 45)).ToString & "</TD>"   'HB
                    fi = fi & "<TD>" & (PlayerStats2(nn, 41)).ToString & "</TD>" 'WP
                    fi = fi & "<td>" & (PlayerStats2(nn, 46)).ToString & "</td>"  'BK
                    fi = fi & "<td>" & (PlayerStats2(nn, 42)).ToString & "</td>"  'PPB
                    fi = fi & "<td>" & (PlayerStats2(nn, 61)).ToString & "</td>"  'GDP
                    fi = fi & "<td>" & (PlayerStats2(nn, 84)).ToString & "</td>"   'CG
                    fi = fi & "<td>" & (PlayerStats2(nn, 85)).ToString & "</td>"   'SHO

                    ' Uses the same subtraction as batting AB: BF minus columns 44, 45, 60 and 36.
                    tpa = PlayerStats2(nn, 40) - PlayerStats2(nn, 44) - PlayerStats2(nn, 45) - PlayerStats2(nn, 60) - PlayerStats2(nn, 36)

                    'OBA
                    fi = fi & "<TD>" & Format((PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 33) + PlayerStats2(nn, 35) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)) / tpa, "0.000") & "</TD>"

                    'WHIP
                    tpi = PlayerStats2(nn, 70) / 3
                    ' Baserunners for WHIP: column 44 plus the same hit columns as H.
                    tpapa = PlayerStats2(nn, 44) + PlayerStats2(nn, 11) + PlayerStats2(nn, 12) + PlayerStats2(nn, 13) + PlayerStats2(nn, 14) + PlayerStats2(nn, 15) + PlayerStats2(nn, 16) + PlayerStats2(nn, 17) + PlayerStats2(nn, 18) + PlayerStats2(nn, 19) + PlayerStats2(nn, 23) + PlayerStats2(nn, 25) + PlayerStats2(nn, 27) + PlayerStats2(nn, 28) + PlayerStats2(nn, 29) + PlayerStats2(nn, 33) + PlayerStats2(nn, 35) + PlayerStats2(nn, 37) + PlayerStats2(nn, 38) + PlayerStats2(nn, 39) + PlayerStats2(nn, 47) + PlayerStats2(nn, 48) + PlayerStats2(nn, 49)
                    ' WHIP is (BB + H) / innings. tpi is never zero here because column 70 is
                    ' nonzero for every included row. For example, (10 + 40) / (135 / 3) = 1.11.
                    fi = fi & "<TD>" & Format(tpapa / tpi, "0.00") & "</TD>"

                    'ERA
                    fi = fi & "<TD>" & Format((PlayerStats2(nn, 63) / (PlayerStats2(nn, 70) / 3) * 9), "0.00") & "</TD>"

                    fi = fi & "  </TR>" & vbNewLine
                End If
            End If
        Next

        ' The pitching footer requires nonzero total outs, which keeps the WHIP and ERA
        ' denominators nonzero.
        If PTA(70) <> 0 Then
            fi = fi & " <tfoot class='BIG'>"
            fi = fi & "  <TR>"
            fi = fi & TdCHighlightB("Totals", "highlightgray", 3)
            fi = fi & TdCHighlightB(PTA(71).ToString, "highlightgray")
            ' Here GS is the summed column 72, unlike the batting footer, which uses Gms.
            fi = fi & TdCHighlightB(PTA(72).ToString, "highlightgray")
            fi = fi & TdCHighlightB(PTA(81).ToString, "highlightgray")
            fi = fi & TdCHighlightB(PTA(82).ToString, "highlightgray")
            fi = fi & TdCHighlightB(PTA(83).ToString, "highlightgray")
            ' Outs are summed before splitting, so pitchers with 20 and 7 outs total 27, shown as
            ' "9.0" rather than "6.2" plus "2.1".
            fi = fi & TdCHighlightB(((PTA(70) \ 3).ToString & "." & (PTA(70) Mod 3).ToString), "highlightgray")
            fi = fi & TdCHighlightB((PTA(40)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(44)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(30)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(43)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(62)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(63)).ToString, "highlightgray")
            fi = fi & TdCHighlightB(((PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(33) + PTA(35) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)).ToString), "highlightgray")
            fi = fi & TdCHighlightB(((PTA(47) + PTA(48) + PTA(49)).ToString), "highlightgray")
            fi = fi & TdCHighlightB((PTA(45)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(41)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(46)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(42)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(61)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(84)).ToString, "highlightgray")
            fi = fi & TdCHighlightB((PTA(85)).ToString, "highlightgray")

            ' Footer OBA, WHIP and ERA reuse the row formulas on the summed counts, overwriting
            ' the last row's tpa, tpi and tpapa.
            tpa = PTA(40) - PTA(44) - PTA(45) - PTA(60) - PTA(36)
            fi = fi & TdCHighlightB(Format((PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(33) + PTA(35) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)) / tpa, "0.000"), "highlightgray")

            tpi = PTA(70) / 3
            tpapa = PTA(44) + PTA(11) + PTA(12) + PTA(13) + PTA(14) + PTA(15) + PTA(16) + PTA(17) + PTA(18) + PTA(19) + PTA(23) + PTA(25) + PTA(27) + PTA(28) + PTA(29) + PTA(33) + PTA(35) + PTA(37) + PTA(38) + PTA(39) + PTA(47) + PTA(48) + PTA(49)
            fi = fi & TdCHighlightB(Format(tpapa / tpi, "0.00"), "highlightgray")

            fi = fi & TdCHighlightB(Format((PTA(63) / (PTA(70) / 3) * 9), "0.00"), "highlightgray")
            fi = fi & "  </TR>" & vbNewLine
            fi = fi & " </tfoot>"
        End If
        fi = fi & "</TABLE>" & vbNewLine
        ' Trailing line break separates this fragment from whatever the caller appends after it.
        fi = fi & "<br>" & vbNewLine

        ' Assigning to the function name sets the return value. The string holds both tables, each
        ' closed, with a paragraph tag between them.
        ShowStatsExtractedTimeHTML = fi
    End Function

End Module
