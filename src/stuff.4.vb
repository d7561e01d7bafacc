' Builds an HTML play-by-play log of one recorded game from the document already loaded in
' xmlStats. The single function first checks the file, league and version. It then copies the four
' per-play strands (FIELDING0 to FIELDING3) into parallel arrays indexed by play number. Next it
' builds a line score per team from Extractor tallies and the SCORERS nodes. Finally it walks the
' plays again and writes a log row only when the strand chosen by that play's OUTS value flags
' certain events. Many log cells read the previous play's entry in these arrays, so every strand
' must be loaded before the log loop starts. Progress goes to the passed bar and text box, and the
' whole page comes back as one string.
Partial Module stuff

    ''' <summary>
    ''' Returns an empty string, after a message box, when any of the three checks fails; otherwise
    ''' returns the complete page with head and tail wrapped around the body. GameStatsFile is only
    ''' tested for existence, and every value is read from xmlStats, so the game document must
    ''' already be loaded there before the call. pb and lbl are changed in place and are left at 0
    ''' and empty text on success.
    ''' </summary>
    Function DisplayGameLogExtended(GameStatsFile As String, pb As ToolStripProgressBar, lbl As ToolStripTextBox) As String
        ' This version works only with GameOutputFiles compiled from version 1.2 or higher
        ' HTMLpage will be returned as a string and the coder's responsibility to
        ' match the styleSheet specifier to where the style sheet is and should be used.

        Dim HTMLpage As String = ""
        Dim i1, j1 As Int16
        ' Parallel strand arrays indexed by play number: CurPn, CurNm, Paa and OnBs hold FIELDING0
        ' to FIELDING3, CurTm is a working copy of one of them, and RsTxt is the strand for one
        ' fewer out.
        Dim CurTm(), CurPn(), CurNm(), Paa(), OnBs(), RsTxt() As String
        ' Number of plays actually read from the document; every later play loop runs 1 to this
        ' value.
        Dim InOutZero As Int16
        Dim i As Int16
        Dim tms(,,) As Int16
        Dim ln As Int16
        Dim wrt As Boolean
        Dim InnBgn As Int16
        Dim mchp(,) As Int16
        Dim inn As Int16
        ' Tally slots filled by Extractor and by the scorer counts; slot 31 is runs, slot 10 feeds
        ' the E column, and the hit slots share their numbers with result codes.
        Dim ScrAry() As Integer
        Dim FldAry() As Integer
        Dim ScrTst() As Int16
        Dim j8 As Int16
        Dim DoCrrs As Boolean
        ' Used twice: first FindScore fills it with the final visitor and home totals for the
        ' title, then it is reset and rebuilt as the running score shown on each log row.
        Dim TmpScrRunMtc() As Integer
        Dim Stemp As String
        Dim tmppgr As String
        Dim IntCrsChk As Int16
        ' Becomes 71 tilde-terminated zeros and is the filler for every strand slot that has no
        ' play data.
        Dim StrtTxt As String = ""
        Dim ThwWth As Int16
        ' Row background passed to every log cell: red while the visitors bat, white otherwise.
        Dim hb As String
        Dim i4 As Int16
        Dim BtrPtr As String
        ' Text built for the Run column of the current log row.
        Dim SltA_u As String = ""
        ' Only slot 1 is used, to carry the visitors' slot 10 tally into the home team's row.
        Dim bsall() As Int16

        ' Size of arrays is hard coded here. If a game ever exceeds 1000 plays then these numbers will need changing
        ' to be larger.
        DoCrrs = False
        BtrPtr = ""
        Stemp = ""
        ScrAry = New Integer(400) {}               ' FieldScores array
        FldAry = New Integer(400) {}               ' FieldPlay test array
        i4 = 0            ' general purpose
        ScrTst = New Int16(50) {}
        ' Each strand array has slots 0 to 1000; slot 0 is the play before the first, so the
        ' reading loop can hold at most 1000 plays.
        CurPn = New String(1000) {}
        CurNm = New String(1000) {}
        Paa = New String(1000) {}
        OnBs = New String(1000) {}
        CurTm = New String(1000) {}
        RsTxt = New String(1000) {}
        ' tms and mchp are sized here but never read again in this function.
        tms = New Int16(2, 9, 10) {}
        mchp = New Int16(2, 20) {}
        bsall = New Int16(1) {}
        TmpScrRunMtc = New Integer(1) {}
        hb = "white"
        wrt = False
        inn = 0
        ThwWth = 0

        ' first things first. Determine if there is a play log file loaded
        If (System.IO.File.Exists(GameStatsFile) = False) Then
            MsgBox("Open a game stat file, first.")
            Return HTMLpage
        End If

        ' This game must have been played with current league teams
        If (LeagueCurrentRecord <> Val(xmlStats.SelectSingleNode("/STATSDATA/LEAGUENUMBER").InnerText.Trim)) Then
            MsgBox("This game was not played with league " & LeagueCurrentRecord.ToString & " teams.")
            Return HTMLpage
        End If

        ' This game must have been recorded with this version log requirements
        If (Val(xmlStats.SelectSingleNode("/STATSDATA").Attributes("version").InnerText.Trim) < 1.2) Then
            MsgBox("This game was not recorded using necessary data for this log display.")
            Return HTMLpage
        End If

        ' prepare headers and variables needed for proper library and title
        ' also create headline score.
        Dim VisTm_u As Int16 = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
        Dim VisInit_u As String = xmlStats.SelectSingleNode("/STATSDATA/VISITINITIALS").InnerText.Trim
        Dim VisTms_u As String = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
        Dim HmTm_u As Int16 = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
        Dim HmInit_u As String = xmlStats.SelectSingleNode("/STATSDATA/HOMEINITIALS").InnerText.Trim
        Dim HmTms_u As String = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
        Dim LibNam As String = VisInit_u & HmInit_u

        ' Loops j8 from 0 to 70, so StrtTxt ends up as 71 "0~" pairs, one zero for each field
        ' index 0 to 70 that the strand reads below use.
        For j8 = 0 To 70
            StrtTxt = StrtTxt & "0~"
        Next
        ' Plays 0 to 1000 start as all-zero strands, so RsTxt lookups meet zero fields until a
        ' strand is copied in. Play 0 stands for the one before the first play, so the strands
        ' read from it on the first play are all zero as well.
        CurPn(0) = StrtTxt : CurNm(0) = StrtTxt : Paa(0) = StrtTxt : OnBs(0) = StrtTxt
        For j8 = 0 To 1000
            RsTxt(j8) = StrtTxt       ' fill all play run actual text with zeros
        Next

        ' grab score
        pb.Maximum = 8                    ' get it started
        pb.Value = 1
        lbl.Text = "Finding score..."
        ' FindScore must run before the title and headline are built, because both print
        ' TmpScrRunMtc(0) and (1) as the visitor and home totals.
        FindScore(TmpScrRunMtc)
        ' Page head with the stylesheet link. It is held apart and joined to the body only at the
        ' very end, so the body can be built by plain appends.
        Dim Htm1 As String = _
"<HTML>" & vbCrLf & _
"<TITLE>" & VisInit_u & " " & TmpScrRunMtc(0).ToString.Trim & " at " & HmInit_u & " " & TmpScrRunMtc(1).ToString.Trim & _
"</TITLE>" & vbCrLf & _
"<HEAD>" & _
"<link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf & _
"</HEAD>" & vbCrLf & _
"<BODY>"
        Dim lfTxt As String = _
"</BODY>" & vbCrLf & _
"</HTML>" & vbCrLf


        ' Right-aligned headline such as "AB 5 at CD 3" followed by GAMEDATE; it is the first text
        ' of the body.
        HTMLpage = _
HTMLpage & _
"<H4 ALIGN=""right"">" & VisInit_u & " " & TmpScrRunMtc(0).ToString.Trim & " at " & HmInit_u & " " & TmpScrRunMtc(1).ToString.Trim & " " & _
xmlStats.SelectSingleNode("/STATSDATA/GAMEDATE").InnerText.Trim & "</H4>" & vbCrLf

        ' grab all play events into their respective holding areas
        pb.Value = 2
        lbl.Text = "Extracting game data..."
        i1 = 0

        ' Reads PLAYDATA[1], PLAYDATA[2] and so on (XPath positions start at 1) until a read
        ' fails. A missing node returns Nothing, and taking its InnerText throws; index 1001
        ' overflows the arrays and throws as well.
        Do
            Try
                i1 = i1 + 1
                CurPn(i1) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/FIELDING0").InnerText.Trim
                CurNm(i1) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/FIELDING1").InnerText.Trim   ' let TildaParser hand out the string
                Paa(i1) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/FIELDING2").InnerText.Trim
                OnBs(i1) = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/FIELDING3").InnerText.Trim
            Catch ex As Exception
                ' Steps back past the failed play, so i1 is the last play fully read; with 120
                ' complete plays i1 ends at 120, and it can never exceed 1000.
                i1 = i1 - 1
                Exit Do
            End Try
        Loop
        ' Plays whose four FIELDING nodes all exist but which come after a gap are never counted,
        ' because reading stops at the first failure.
        InOutZero = i1        ' this will be final play number to verify with game's info
        pb.Value = 5

        ' ok, now, put together the scoreboard
        lbl.Text = "Constructing scoreboard..."

        ' Line-score table: a header row, then one row for the visitors and one for the home team.
        HTMLpage = HTMLpage & "<TABLE>" & vbCrLf

        ' construct top row (header) of table
        HTMLpage = HTMLpage & " <tr>" & vbCrLf
        Dim ScrSpc As Int16 = 0

        ' The blank first header spans two columns (the 2 passed to Th), lining up with the
        ' team-name cell, which is also given 2.
        HTMLpage = HTMLpage & Th(" ", 2, 0)                  ' add an empty space for the first column name
        ' Counts the non-empty inning fields of the visitors' SCORE/VIS string, up to 50, and
        ' writes a numbered header for each. ScrSpc then sets how many inning cells both team rows
        ' print.
        For i1 = 1 To 50                                       ' weird but mimic crew code - must conform to count score properly
            If TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, i1).Trim <> "" Then           ' keep track if the number of innings was beyond 9
                ScrSpc = ScrSpc + 1
                HTMLpage = HTMLpage & (Th((i1).ToString, 0, 0))
            End If
        Next
        ' The R, H and E headers match the three totals appended after each team's inning cells.
        HTMLpage = HTMLpage & Th("R", 0, 0) & Th("H", 0, 0) & Th("E", 0, 0) & vbCrLf
        HTMLpage = HTMLpage & "</tr>" & vbCrLf      ' end of header

        ' now add score lines per team
        For i1 = 1 To 2
            ' Only slots 0 to 70 are cleared between teams, which covers every slot read below.
            For j1 = 0 To 70                            ' set all scores to zero
                ScrAry(j1) = 0
            Next

            If i1 = 1 Then
                Stemp = VisTms_u
            Else
                Stemp = HmTms_u
            End If
            For i = 1 To InOutZero
                If Stemp = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/POSSESSION").InnerText.Trim Then
                    ' All four strands of a matching play go through Extractor with the same
                    ' ScrAry, so tallies from every strand add together.
                    Extractor("T", "", InnBgn, 0, CurPn(i), ScrAry)
                    Extractor("T", "", InnBgn, 0, CurNm(i), ScrAry)
                    Extractor("T", "", InnBgn, 0, Paa(i), ScrAry)
                    Extractor("T", "", InnBgn, 0, OnBs(i), ScrAry)

                    ' Each nonzero SCORERS0 to SCORERS3 adds one run to slot 31, so a play with
                    ' two scorer ids adds 2.
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS0").InnerText.Trim) <> 0 Then ScrAry(31) = ScrAry(31) + 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS1").InnerText.Trim) <> 0 Then ScrAry(31) = ScrAry(31) + 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS2").InnerText.Trim) <> 0 Then ScrAry(31) = ScrAry(31) + 1
                    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i & "]/SCORERS3").InnerText.Trim) <> 0 Then ScrAry(31) = ScrAry(31) + 1
                End If
            Next

            If i1 = 1 Then
                HTMLpage = HTMLpage & "<tr>" & vbCrLf
                HTMLpage = HTMLpage & ThLeft(VisTms_u, 2, 0, "left") ' add long visiting team
                ' Inning cells come straight from the SCORE/VIS text and are not recomputed from
                ' the plays.
                For ln = 1 To ScrSpc
                    HTMLpage = HTMLpage & Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, ln), 0)
                Next
                ' now put in run score for this team
                HTMLpage = HTMLpage & Td(ScrAry(31).ToString, 0)
                ' The H total sums slots 11 to 19, 23, 25, 27 to 29, 33, 35, 37 to 39 and 47 to
                ' 49. These are the same numbers the log's Result column labels SI, DO, TR and HR.
                HTMLpage = HTMLpage & Td((ScrAry(11) + ScrAry(12) + ScrAry(13) + ScrAry(14) + ScrAry(15) + ScrAry(16) + ScrAry(17) + ScrAry(18) + ScrAry(19) + _
                    ScrAry(23) + ScrAry(25) + ScrAry(27) + ScrAry(28) + ScrAry(29) + ScrAry(33) + ScrAry(35) + ScrAry(37) + ScrAry(38) + _
                    ScrAry(39) + ScrAry(47) + ScrAry(48) + ScrAry(49)).ToString, 0)
                ' The visitors' slot 10 is held back, and their row is left open so the home pass
                ' can finish it.
                bsall(1) = ScrAry(10)
            Else
                ' Completes the visitors' row with the home team's slot 10 as its E value. Each
                ' row's E therefore shows the slot 10 tally gathered while the other team batted.
                HTMLpage = HTMLpage & Td(ScrAry(10).ToString, 0)
                HTMLpage = HTMLpage & "</tr>" & vbCrLf
                HTMLpage = HTMLpage & "<tr>" & vbCrLf
                HTMLpage = HTMLpage & ThLeft(HmTms_u, 2, 0, "left") ' add long home team
                For ln = 1 To ScrSpc
                    HTMLpage = HTMLpage & Td(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, ln), 0)
                Next
                ' now put in run score for this team
                HTMLpage = HTMLpage & Td(ScrAry(31).ToString, 0)
                HTMLpage = HTMLpage & Td((ScrAry(11) + ScrAry(12) + ScrAry(13) + ScrAry(14) + ScrAry(15) + ScrAry(16) + ScrAry(17) + ScrAry(18) + ScrAry(19) + _
                    ScrAry(23) + ScrAry(25) + ScrAry(27) + ScrAry(28) + ScrAry(29) + ScrAry(33) + ScrAry(35) + ScrAry(37) + ScrAry(38) + _
                    ScrAry(39) + ScrAry(47) + ScrAry(48) + ScrAry(49)).ToString, 0)
                ' Closes the home row with the visitors' slot 10 saved in pass 1.
                HTMLpage = HTMLpage & Td(bsall(1).ToString, 0)
                HTMLpage = HTMLpage & "</tr>" & vbCrLf
            End If
        Next
        HTMLpage = HTMLpage & " </tr>" & vbCrLf

        HTMLpage = HTMLpage & "</table>" & vbCrLf & vbCrLf

        pb.Value = 6

        ' set to zeros for running track of the score
        TmpScrRunMtc(0) = 0
        TmpScrRunMtc(1) = 0

        lbl.Text = "Constructing Log..."
        HTMLpage = HTMLpage & "<table class='auto'>" & vbCrLf
        HTMLpage = HTMLpage & "<tr>"

        ' Fifty-four headers. The cells each written row appends below must keep exactly this
        ' order and count, or the columns shift.
        HTMLpage = HTMLpage & Th("Rec", 0, 0) & Th("Inn", 0, 0) & Th("Outs", 0, 0) & Th("Score", 0, 0) & Th("Count", 0, 0) & Th("NP this PA", 0, 0) _
        & Th("Bat Tm", 0, 0) & Th("Batter", 0, 0) & Th("Bats", 0, 0) & Th("Pitch Tm", 0, 0) & Th("Pitcher", 0, 0) & Th("Thrw", 0, 0) & Th("Runner 1", 0, 0) & Th("Runner 2", 0, 0) _
        & Th("Runner 3", 0, 0) & Th("C", 0, 0) & Th("1B", 0, 0) & Th("pos", 0, 0) & Th("2B", 0, 0) & Th("pos", 0, 0) & Th("3B", 0, 0) & Th("pos", 0, 0) & Th("SS", 0, 0) & Th("pos", 0, 0) & Th("LF", 0, 0) _
        & Th("pos", 0, 0) & Th("CF", 0, 0) & Th("pos", 0, 0) & Th("RF", 0, 0) & Th("pos", 0, 0) & Th("RN", 0, 0) & Th("Result", 0, 0) & Th("Out", 0, 0) _
        & Th("Err", 0, 0) & Th("Score 1", 0, 0) & Th("Score 2", 0, 0) & Th("Score 3", 0, 0) & Th("Score 4", 0, 0) _
         & Th("Matchup", 0, 0) & Th("Winner", 0, 0) & Th("OPoints", 0, 0) & Th("DPoints", 0, 0) & Th("Count", 0, 0) & Th("Count B", 0, 0) _
            & Th("OPitch", 0, 0) & Th("DPitch", 0, 0) & Th("Pitch B", 0, 0) _
            & Th("d10", 0, 0) & Th("d20", 0, 0) & Th("d6", 0, 0) & Th("d10z", 0, 0) & Th("d20z", 0, 0) & Th("d6z", 0, 0) & Th("Run", 0, 0)

        HTMLpage = HTMLpage & "</tr>" & vbCrLf
        ' now handle matchup winner nodes **************
        For i1 = 1 To InOutZero
            wrt = False                                                                 ' keep track if a result node across the entire play needs articulation
            inn = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/OUTS").InnerText.Trim)                   ' inn here is really the outs control. ugh
            ' OUTS picks which strand is tested: 0 reads CurPn, 1 reads CurNm, 2 reads Paa and 3
            ' reads OnBs. Any other value tests nothing, so that play is never written.
            Select Case inn
                Case 0
                    ' Not binds tighter than And here, so the test is "field 0 is nonzero" and
                    ' "RESULTNUMBER is 24". A row is written for that case or when any of fields
                    ' 32, 34, 40, 41, 42 or 46 is nonzero.
                    If Not Val(TildaParser(CurPn(i1), 70, 0)) = 0 And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim) = 24 Then
                        wrt = True
                    End If
                    If Val(TildaParser(CurPn(i1), 70, 32)) <> 0 Then wrt = True
                    If Val(TildaParser(CurPn(i1), 70, 34)) <> 0 Then wrt = True
                    If Val(TildaParser(CurPn(i1), 70, 40)) <> 0 Then wrt = True
                    If Val(TildaParser(CurPn(i1), 70, 41)) <> 0 Then wrt = True
                    If Val(TildaParser(CurPn(i1), 70, 42)) <> 0 Then wrt = True
                    If Val(TildaParser(CurPn(i1), 70, 46)) <> 0 Then wrt = True
                Case 1
                    If Not Val(TildaParser(CurNm(i1), 70, 0)) = 0 And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim) = 24 Then
                        wrt = True
                    End If
                    If Val(TildaParser(CurNm(i1), 70, 32)) <> 0 Then wrt = True
                    If Val(TildaParser(CurNm(i1), 70, 34)) <> 0 Then wrt = True
                    If Val(TildaParser(CurNm(i1), 70, 40)) <> 0 Then wrt = True
                    If Val(TildaParser(CurNm(i1), 70, 41)) <> 0 Then wrt = True
                    If Val(TildaParser(CurNm(i1), 70, 42)) <> 0 Then wrt = True
                    If Val(TildaParser(CurNm(i1), 70, 46)) <> 0 Then wrt = True
                Case 2
                    If Not Val(TildaParser(Paa(i1), 70, 0)) = 0 And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim) = 24 Then
                        wrt = True
                    End If
                    If Val(TildaParser(Paa(i1), 70, 32)) <> 0 Then wrt = True
                    If Val(TildaParser(Paa(i1), 70, 34)) <> 0 Then wrt = True
                    If Val(TildaParser(Paa(i1), 70, 40)) <> 0 Then wrt = True
                    If Val(TildaParser(Paa(i1), 70, 41)) <> 0 Then wrt = True
                    If Val(TildaParser(Paa(i1), 70, 42)) <> 0 Then wrt = True
                    If Val(TildaParser(Paa(i1), 70, 46)) <> 0 Then wrt = True
                Case 3
                    If Not Val(TildaParser(OnBs(i1), 70, 0)) = 0 And Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim) = 24 Then
                        wrt = True
                    End If
                    If Val(TildaParser(OnBs(i1), 70, 32)) <> 0 Then wrt = True
                    If Val(TildaParser(OnBs(i1), 70, 34)) <> 0 Then wrt = True
                    If Val(TildaParser(OnBs(i1), 70, 40)) <> 0 Then wrt = True
                    If Val(TildaParser(OnBs(i1), 70, 41)) <> 0 Then wrt = True
                    If Val(TildaParser(OnBs(i1), 70, 42)) <> 0 Then wrt = True
                    If Val(TildaParser(OnBs(i1), 70, 46)) <> 0 Then wrt = True
            End Select

            ' Runs are added before the wrt test, so skipped plays still count. The Score cell of
            ' a written row includes that row's own scorers.
            If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/POSSESSION").InnerText.Trim = VisTms_u Then
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS3").InnerText.Trim) <> 0 Then TmpScrRunMtc(0) = TmpScrRunMtc(0) + 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS2").InnerText.Trim) <> 0 Then TmpScrRunMtc(0) = TmpScrRunMtc(0) + 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS1").InnerText.Trim) <> 0 Then TmpScrRunMtc(0) = TmpScrRunMtc(0) + 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS0").InnerText.Trim) <> 0 Then TmpScrRunMtc(0) = TmpScrRunMtc(0) + 1
            Else
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS3").InnerText.Trim) <> 0 Then TmpScrRunMtc(1) = TmpScrRunMtc(1) + 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS2").InnerText.Trim) <> 0 Then TmpScrRunMtc(1) = TmpScrRunMtc(1) + 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS1").InnerText.Trim) <> 0 Then TmpScrRunMtc(1) = TmpScrRunMtc(1) + 1
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS0").InnerText.Trim) <> 0 Then TmpScrRunMtc(1) = TmpScrRunMtc(1) + 1
            End If

            If wrt = True Then

                ' Now, turn on or off background highlight when the possession team changes
                HTMLpage = HTMLpage & "<tr>"
                ' The colour follows the batting side on each written row, so the shading changes
                ' when possession changes.
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/POSSESSION").InnerText.Trim = VisTms_u Then
                    hb = "red"
                Else
                    hb = "white"
                End If
                ' Rec is the play's position in the document, not a count of the rows written.
                HTMLpage = HTMLpage & TdCHighlightB(i1.ToString, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/INNING").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/OUTS").InnerText.Trim, hb, 0)
                ' The Count column reads BALLS and STRIKES from the play before this one, which is
                ' the count the batter faced (0-0 on the first play). The later Count column shows
                ' this play's own values.
                HTMLpage = HTMLpage & TdCHighlightB(TmpScrRunMtc(0).ToString & "-" & TmpScrRunMtc(1).ToString, hb, 0) _
                & TdCHighlightB(If(i1 = 1, "0-0", xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/BALLS").InnerText.Trim _
                & "-" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/STRIKES").InnerText.Trim), hb, 0) _
                & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/PITCHES").InnerText.Trim, hb, 0)

                ' The batting team's initials go here and the other side's under Pitch Tm, both
                ' decided by the same POSSESSION test.
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/POSSESSION").InnerText.Trim = VisTms_u Then
                    HTMLpage = HTMLpage & TdCHighlightB(VisInit_u, hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB(HmInit_u, hb, 0)
                End If
                ' Player columns pass the numeric id in the node to ExtractLastName; Val turns an
                ' empty node into 0.
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BATTER").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BATS").InnerText.Trim, hb, 0)

                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/POSSESSION").InnerText.Trim = VisTms_u Then
                    HTMLpage = HTMLpage & TdCHighlightB(HmInit_u, hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB(VisInit_u, hb, 0)
                End If
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/PITCHER").InnerText.Trim)), hb, 0)

                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/THROWS").InnerText.Trim, hb, 0)

                ' Runners on base at the start of the play, one cell per base.
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BEGINRUNNERS1").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BEGINRUNNERS2").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BEGINRUNNERS3").InnerText.Trim)), hb, 0)

                ' The catcher gets no positioning cell, which matches the header list: C has no
                ' pos column, while 1B through RF each do.
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE2").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE3").InnerText.Trim)), hb, 0)
                ' Positioning is read from an attribute, so each of DEFENSE3 to DEFENSE9 must
                ' carry it on every written play, or the read throws.
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE3").Attributes("positioning").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE4").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE4").Attributes("positioning").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE5").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE5").Attributes("positioning").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE6").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE6").Attributes("positioning").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE7").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE7").Attributes("positioning").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE8").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE8").Attributes("positioning").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE9").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DEFENSE9").Attributes("positioning").InnerText.Trim, hb, 0)
                ' The raw RESULTNUMBER goes in the RN column; the next cell turns it into a label.
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim, hb, 0)

                ' set which strand of the play is used, depending on the outs
                Select Case inn
                    Case 0
                        ' Array.Copy with length 1000 copies slots 0 to 999 of the source.
                        Array.Copy(CurPn, CurTm, 1000)
                        For j8 = 1 To 1000
                            RsTxt(j8) = StrtTxt
                        Next
                    Case 1
                        Array.Copy(CurNm, CurTm, 1000)
                        Array.Copy(CurPn, RsTxt, 1000)

                    Case 2

                        Array.Copy(Paa, CurTm, 1000)
                        Array.Copy(CurNm, RsTxt, 1000)


                    Case 3

                        Array.Copy(OnBs, CurTm, 1000)
                        Array.Copy(Paa, RsTxt, 1000)

                End Select
                ' get the number designator of the out
                ThwWth = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim)
                Select Case ThwWth
                    ' For codes 2 to 9 the label comes from the previous play's entry in the
                    ' chosen strand. The first nonzero field among 11 to 19 gives PosByNum(field
                    ' minus 10): if field 13 is the first nonzero, the label is "SI-" with
                    ' PosByNum(3). On play 1 that entry is slot 0, which is all zeros, so the cell
                    ' is blank.
                    Case 2, 3, 4, 5, 6, 7, 8, 9
                        If TildaParser(CurTm(i1 - 1), 70, 11) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(1), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 12) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(2), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 13) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(3), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 14) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(4), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 15) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(5), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 16) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(6), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 17) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(7), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 18) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(8), hb, 0)
                        ElseIf TildaParser(CurTm(i1 - 1), 70, 19) <> "0" Then
                            HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(9), hb, 0)
                        Else
                            HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)
                        End If
                    Case 11, 12, 13, 14, 15, 16, 17, 18, 19
                        ' Mid from position 2 drops the first digit of the code, so "17" gives
                        ' PosByNum(7). The DO, TR and HR groups use the same rule, for example
                        ' "28" gives PosByNum(8).
                        HTMLpage = HTMLpage & TdCHighlightB("SI-" & PosByNum(Val(Mid(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim, 2))), hb, 0)
                    Case 23, 25, 27, 28, 29
                        HTMLpage = HTMLpage & TdCHighlightB("DO-" & PosByNum(Val(Mid(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim, 2))), hb, 0)
                    Case 24
                        ' Field 43 of the previous play in the one-fewer-outs strand selects
                        ' "SO-PK". With 0 outs RsTxt is all zeros, so the label is always "PK".
                        If (TildaParser(RsTxt(i1 - 1), 70, 43) <> "0") Then
                            HTMLpage = HTMLpage & TdCHighlightB("SO-PK", hb, 0)
                        Else
                            HTMLpage = HTMLpage & TdCHighlightB("PK", hb, 0)
                        End If
                    Case 33, 35, 37, 38, 39
                        HTMLpage = HTMLpage & TdCHighlightB("TR-" & PosByNum(Val(Mid(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim, 2))), hb, 0)
                    Case 34, 36
                        HTMLpage = HTMLpage & TdCHighlightB("LDP", hb, 0)
                    Case 41
                        HTMLpage = HTMLpage & TdCHighlightB("WP", hb, 0)
                    Case 42
                        HTMLpage = HTMLpage & TdCHighlightB("PB", hb, 0)
                    Case 43
                        HTMLpage = HTMLpage & TdCHighlightB("SO", hb, 0)
                    Case 44
                        HTMLpage = HTMLpage & TdCHighlightB("BB", hb, 0)
                    Case 45
                        HTMLpage = HTMLpage & TdCHighlightB("HBP", hb, 0)
                    Case 47, 48, 49
                        HTMLpage = HTMLpage & TdCHighlightB("HR-" & PosByNum(Val(Mid(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/RESULTNUMBER").InnerText.Trim, 2))), hb, 0)
                    ' Ground-ball codes become GDP when field 61 of the previous play in the
                    ' chosen strand is nonzero; the Out cell below tests the same field.
                    Case 51, 52, 53, 54, 55, 56, 61, 62, 63, 64, 65, 66, 71, 72, 73, 74, 75, 76
                        If Val(TildaParser(CurTm(i1 - 1), 70, 61)) <> 0 Then
                            HTMLpage = HTMLpage & TdCHighlightB("GDP", hb, 0)
                        Else
                            HTMLpage = HTMLpage & TdCHighlightB("GB", hb, 0)
                        End If
                    Case 67, 68, 69, 81, 83, 84, 85, 86
                        HTMLpage = HTMLpage & TdCHighlightB("L", hb, 0)
                    Case 82, 91, 92, 93, 94, 95, 96
                        HTMLpage = HTMLpage & TdCHighlightB("P", hb, 0)
                    Case 57, 58, 59, 77, 78, 79, 87, 88, 89, 97, 98, 99
                        HTMLpage = HTMLpage & TdCHighlightB("F", hb, 0)
                    ' Reached by codes not listed above, such as 0, 1, 10, 20 to 22, 26, 30 to 32,
                    ' 40, 46, 50, 60, 70, 80 and 90. This branch reads the current play's entry,
                    ' not the previous one, and field 32 is tested before field 34.
                    Case Else
                        If Val(TildaParser(CurTm(i1), 70, 32)) <> 0 Then
                            HTMLpage = HTMLpage & TdCHighlightB("SB", hb, 0)                        '( good enough as detection of SB and CS can be done by looking at result columns)
                        ElseIf Val(TildaParser(CurTm(i1), 70, 34)) <> 0 Then
                            HTMLpage = HTMLpage & TdCHighlightB("CS", hb, 0)                        '( good enough as detection of SB and CS can be done by looking at result columns)
                        Else
                            HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)                    ' OOPS
                        End If

                End Select

                ' this is where the Outs runners are

                tmppgr = ""
                ' When the one-fewer-outs strand has field 0 set on this play, the cell lists each
                ' nonzero field from 1 to 9 in order, then field 0. For example, fields 4="6" and
                ' 5="3" with field 0="12" give "6-3-12".
                If (TildaParser(RsTxt(i1), 70, 0) <> "0") Then           ' is he still alive
                    For i = 1 To 9                                      ' Yes. Go thru post play advances.
                        If TildaParser(RsTxt(i1), 70, i) <> "0" Then
                            tmppgr = tmppgr & TildaParser(RsTxt(i1), 70, i) & "-"
                        End If
                    Next
                    tmppgr = tmppgr & TildaParser(RsTxt(i1), 70, 0)
                ElseIf TildaParser(CurTm(i1 - 1), 70, 0) <> "0" Then
                    ' When field 61 is set, the previous RsTxt chain is printed, followed by "-"
                    ' and the chosen strand's own field 0, joining both strands into one chain.
                    If Val(TildaParser(CurTm(i1 - 1), 70, 61)) <> 0 Then
                        For i = 1 To 9                                      ' Yes. Go thru post play advances.
                            If TildaParser(RsTxt(i1 - 1), 70, i) <> "0" Then
                                tmppgr = tmppgr & TildaParser(RsTxt(i1 - 1), 70, i) & "-"
                            End If
                        Next
                        tmppgr = tmppgr & TildaParser(RsTxt(i1 - 1), 70, 0)
                        tmppgr = tmppgr & "-" & TildaParser(CurTm(i1 - 1), 70, 0)
                    Else
                        For i = 1 To 9                                      ' Yes. Go thru post play advances.
                            If TildaParser(CurTm(i1 - 1), 70, i) <> "0" Then
                                tmppgr = tmppgr & TildaParser(CurTm(i1 - 1), 70, i) & "-"
                            End If
                        Next
                        tmppgr = tmppgr & TildaParser(CurTm(i1 - 1), 70, 0)
                    End If
                End If
                If tmppgr = "" Then
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB(tmppgr, hb, 0)
                End If

                ' Err cell: the first strand whose previous-play field 10 is nonzero, searched in
                ' the order CurPn, CurNm, Paa, OnBs, contributes "e-" plus that value.
                tmppgr = ""
                If TildaParser(CurPn(i1 - 1), 70, 10) <> "0" Then
                    tmppgr = tmppgr & "e-" & TildaParser(CurPn(i1 - 1), 70, 10)
                ElseIf TildaParser(CurNm(i1 - 1), 70, 10) <> "0" Then
                    tmppgr = tmppgr & "e-" & TildaParser(CurNm(i1 - 1), 70, 10)
                ElseIf TildaParser(Paa(i1 - 1), 70, 10) <> "0" Then
                    tmppgr = tmppgr & "e-" & TildaParser(Paa(i1 - 1), 70, 10)
                ElseIf TildaParser(OnBs(i1 - 1), 70, 10) <> "0" Then
                    tmppgr = tmppgr & "e-" & TildaParser(OnBs(i1 - 1), 70, 10)
                End If

                ' now do the current play
                If TildaParser(CurTm(i1), 70, 10) <> "0" Then
                    tmppgr = tmppgr & "e-" & TildaParser(CurTm(i1), 70, 10)
                End If
                If tmppgr = "" Then
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB(tmppgr, hb, 0)
                End If

                ' now do scorers
                ' fall back to the prior play when this play has none
                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS3").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS3").InnerText.Trim)), hb, 0)
                ElseIf i1 > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS3").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS3").InnerText.Trim)), hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)                        ' OOPS
                End If

                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS2").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS2").InnerText.Trim)), hb, 0)
                ElseIf i1 > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS2").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS2").InnerText.Trim)), hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)                        ' OOPS
                End If

                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS1").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS1").InnerText.Trim)), hb, 0)
                ElseIf i1 > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS1").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS1").InnerText.Trim)), hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)                        ' OOPS
                End If

                If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS0").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/SCORERS0").InnerText.Trim)), hb, 0)
                ElseIf i1 > 1 AndAlso Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS0").InnerText.Trim) <> 0 Then
                    HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 - 1 & "]/SCORERS0").InnerText.Trim)), hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)                        ' OOPS
                End If

                ' matchup, winner, o and d Points, current count and dice for post play display in the html
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("matchup").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(ExtractLastName(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").InnerText.Trim)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("OPoints").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("DPoints").InnerText.Trim, hb, 0)
                ' This Count is the play's own BALLS-STRIKES, unlike the earlier Count, which
                ' shows the previous play's values.
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BALLS").InnerText.Trim & "-" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/STRIKES").InnerText.Trim, hb, 0)
                ' Count B is balls minus strikes as a number: 3 balls and 1 strike give "2", and 0
                ' and 2 give "-2".
                HTMLpage = HTMLpage & TdCHighlightB(CStr(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/BALLS").InnerText.Trim) - CDbl(Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/STRIKES").InnerText.Trim).ToString)), hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/PITCHES").Attributes("OPitch").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/PITCHES").Attributes("DPitch").InnerText.Trim, hb, 0)


                ' add plus and minus +-2 that determines 'good' or 'not good' matchup
                If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/PITCHES").Attributes("OPitch").InnerText.Trim = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/PITCHES").Attributes("DPitch").InnerText.Trim Then
                    HTMLpage = HTMLpage & TdCHighlightB("+2", hb, 0)
                Else
                    HTMLpage = HTMLpage & TdCHighlightB("-2", hb, 0)
                End If

                ' now show dice
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d10a").InnerText.Trim & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d10b").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d20").InnerText.Trim, hb, 0)
                ' The two d6 values are added as numbers, so 2 and 5 show as "7"; the Z pair is
                ' summed the same way.
                HTMLpage = HTMLpage & TdCHighlightB((Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d6a").InnerText.Trim) + Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d6b").InnerText.Trim)).ToString, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d10aZ").InnerText.Trim & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d10bZ").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d20Z").InnerText.Trim, hb, 0)
                HTMLpage = HTMLpage & TdCHighlightB((Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d6aZ").InnerText.Trim) + Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/DICE").Attributes("d6bZ").InnerText.Trim)).ToString, hb, 0)


                ' now do runs
                ' Firstly, determine if a runner is stealing. place 'SB' and the runner name in column
                SltA_u = ""
                For i = 0 To 3                   ' search each strand of the play in order
                    Select Case i
                        Case 0 : Array.Copy(CurPn, CurTm, 1000)   ' make batter strand the temporary one
                        Case 1 : Array.Copy(CurNm, CurTm, 1000)
                        Case 2 : Array.Copy(Paa, CurTm, 1000)
                        Case 3 : Array.Copy(OnBs, CurTm, 1000)
                    End Select
                    ' Field 32 of the strand's current-play entry is a player id; nonzero means a
                    ' steal, zero moves on to field 34.
                    IntCrsChk = Val(TildaParser(CurTm(i1), 70, 32))       ' for base stealing
                    Select Case IntCrsChk
                        Case 0
                            IntCrsChk = Val(TildaParser(CurTm(i1), 70, 34))
                            Select Case IntCrsChk
                                Case 0
                                    ' The presence and non-empty text of sendRunnerSafeOut are
                                    ' tested on this play. The runner and his safe or out text are
                                    ' read from this play's MATCHUPWINNER as well.
                                    If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut") IsNot Nothing Then
                                        If xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut").InnerText.Trim <> "" Then
                                            ' This text is assigned rather than appended. Each
                                            ' strand pass that reaches here rewrites the same
                                            ' value from the play's MATCHUPWINNER, replacing
                                            ' anything earlier passes built.
                                            IntCrsChk = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("sendRunner").InnerText.Trim)
                                            SltA_u = "Run-" & ExtractLastName(IntCrsChk) & "-" & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("sendRunnerSafeOut").InnerText.Trim
                                            SltA_u = SltA_u & " vs " & xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & i1 & "]/MATCHUPWINNER").Attributes("matchup").InnerText.Trim
                                        Else
                                            SltA_u = SltA_u
                                        End If
                                    End If
                                Case Else
                                    ' A nonzero field 34 also replaces the text built so far, with
                                    ' "CS-" and that player's name.
                                    SltA_u = "CS-" & ExtractLastName(IntCrsChk)
                            End Select
                        Case Else
                            ' A steal appends to what earlier strands built, and a nonzero field
                            ' 26 adds a second name after a comma, giving something like
                            ' "SB-name1, name2".
                            SltA_u = SltA_u & "SB-" & ExtractLastName(IntCrsChk)
                            IntCrsChk = Val(TildaParser(CurTm(i1), 70, 26))        ' now grab the second base stealer
                            Select Case IntCrsChk
                                Case 0
                                    SltA_u = SltA_u
                                Case Else
                                    SltA_u = SltA_u & ", " & ExtractLastName(IntCrsChk)
                            End Select
                    End Select
                    ' Each strand's own field 10 adds " e-" plus its value, after whatever that
                    ' strand produced.
                    If TildaParser(CurTm(i1), 70, 10) <> "0" Then
                        SltA_u = SltA_u & " e-" & TildaParser(CurTm(i1), 70, 10)
                    End If
                Next
                If SltA_u = "" Then     ' was there anything at all found to put in the run column?
                    HTMLpage = HTMLpage & TdCHighlightB("&nbsp;", hb, 0)                        ' OOPS
                Else
                    HTMLpage = HTMLpage & TdCHighlightB(SltA_u, hb, 0)
                End If
                HTMLpage = HTMLpage & "</tr>" & vbCrLf
            End If
        Next

        HTMLpage = HTMLpage & "</table>" & vbCrLf
        ' Resets the progress display once the body is complete.
        pb.Value = 0
        lbl.Text = ""

        ' The head (Htm1) goes in front and the closing tags (lfTxt) at the end, each separated
        ' from the body by a line break.
        HTMLpage = Htm1 & vbCrLf & HTMLpage & vbCrLf & lfTxt & vbCrLf
        Return HTMLpage

    End Function


End Module
