' Rebuilds pitching win, loss and save counts from a comma-separated record file and writes them
' into the league XML document, and also fills two batting fields from the same kind of file. Each
' routine first loads the current tilde-separated stat strings from xmlBB into integer arrays. It
' then zeroes the fields it will recount and reads every record of SSFile, placing fields by
' StatsNumber. Finally it writes the strings back and calls SaveBBFile. Both routines share form
' state: xmlBB, PlayerLast, Records, StatsCount, StatsNumber, SSFile, SSNum and BBFile.
Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PStats is indexed by player, split (only 0 is used) and field. TeamStats is indexed by team
    ''' (1 to 80, with 0 for league totals), split row (1 to 3) and field. Fields 21, 22 and 23 hold
    ''' W, L and SV. Field 29 counts wins where the losing score is 0.
    ''' </summary>
    Private Sub WLS()
        Dim L As Integer, RecCount As Single
        Dim TeamNo As Integer, xmlElement As System.Xml.XmlElement, PlyrAr() As String
        Dim pitcherteams() As String = New String(80) {}

        Dim PStats(3000, 1, 80) As Integer, TeamStats(80, 3, 80) As Integer
        Dim AR() As String = New String(800) {}, Str_W As String, ThrowH As String = ""
        Dim ThrowH2 As String = "", PlyrStats3kyr As Boolean = False, PB As String = ""

        TeamNo = 1
        For TeamNo = 1 To 80
            ' The team's retro code is kept in pitcherteams so records can be matched through
            ' AR(702) and AR(703).
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamNo & "]/TEAMINITIALS")
            pitcherteams(TeamNo) = xmlElement.GetAttribute("retro").Trim

            For L = 1 To 3
                ' Each PITCH string must split into at least 81 fields, or the copy loop runs past
                ' the end of PlyrAr.
                PlyrAr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamNo & "]/STATS/PITCH[" & L & "]").InnerText.Trim.Split("~")
                For RecCount = 0 To 80
                    TeamStats(TeamNo, L, RecCount) = Val(PlyrAr(RecCount))
                Next RecCount


                ' The recounted fields are cleared so that running the routine twice does not
                ' double the totals.
                TeamStats(TeamNo, L, 21) = 0
                TeamStats(TeamNo, L, 22) = 0
                TeamStats(TeamNo, L, 23) = 0
                TeamStats(TeamNo, L, 29) = 0
            Next
        Next TeamNo

        ' The three league STATS rows load into TeamStats(0, 1 to 3); rows 1 and 2 are later
        ' summed from teams 1-40 and 41-80.
        PlyrAr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[1]/PITCH[3]").InnerText.Trim.Split("~")
        For RecCount = 0 To 80
            TeamStats(0, 1, RecCount) = Val(PlyrAr(RecCount))
        Next RecCount
        TeamStats(0, 1, 21) = 0
        TeamStats(0, 1, 22) = 0
        TeamStats(0, 1, 23) = 0
        TeamStats(0, 1, 29) = 0


        PlyrAr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[2]/PITCH[3]").InnerText.Trim.Split("~")
        For RecCount = 0 To 80
            TeamStats(0, 2, RecCount) = Val(PlyrAr(RecCount))
        Next RecCount
        TeamStats(0, 2, 21) = 0
        TeamStats(0, 2, 22) = 0
        TeamStats(0, 2, 23) = 0
        TeamStats(0, 2, 29) = 0

        PlyrAr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[3]/PITCH[3]").InnerText.Trim.Split("~")
        For RecCount = 0 To 80
            TeamStats(0, 3, RecCount) = Val(PlyrAr(RecCount))
        Next RecCount
        TeamStats(0, 3, 21) = 0
        TeamStats(0, 3, 22) = 0
        TeamStats(0, 3, 23) = 0
        TeamStats(0, 3, 29) = 0

        txtFoundLabels.Text &= vbCrLf & "Finding W,L,Sv " & vbCrLf
        lblProgress.Text = "Finding W,L,Sv"


        For PlayerCount = 1 To PlayerLast 'cant use the stats found on the main player, use the ones with WSL
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCount & "]/PITCH/STATSvsLHB")
            For RecCount = 0 To 80
                PStats(PlayerCount, 0, RecCount) = Val(TildaParser(xmlElement.InnerText.Trim, 0, RecCount))
            Next RecCount

            ' Only W, L and SV are reset for players; the other 78 values pass through unchanged.
            PStats(PlayerCount, 0, 21) = 0
            PStats(PlayerCount, 0, 22) = 0
            PStats(PlayerCount, 0, 23) = 0

        Next PlayerCount
        ' Any file still open under SSNum is closed before a fresh number is taken.
        FileClose(SSNum)

        ProgressBar1.Maximum = Records
        SSNum = FreeFile()

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        RecCount = 0

        Do While Not EOF(SSNum)
            Application.DoEvents()

            ' Every slot is reset to "0" so fields not read for this record give Val = 0 instead
            ' of the previous record's value.
            For L = 0 To 800 : AR(L) = "0" : Next

            ' in case we get past the number of records, then this keeps us from reading past the last one
            RecCount = RecCount + 1
            ' With Records = 100, the 101st record gets counter 1 and is skipped like the first.
            ' This keeps ProgressBar1.Value within Maximum.
            If RecCount > Records Then RecCount = 1

            ProgressBar1.Value = RecCount
            lblCount.Text = RecCount.ToString

            ' StatsNumber(L) places the L-th comma value at its AR slot, such as 23, 191 or 720.
            For L = 1 To StatsCount
                'This should read each value seperated by commas in order (2,4,6)
                Input(SSNum, AR(StatsNumber(L)))
            Next

            If RecCount <> 1 Then
                PlyrStats3kyr = False : ThrowH = "" : ThrowH2 = ""
                For ThrowCount = 1 To PlayerLast
                    ' Names in AR(23), AR(24) and AR(25) credit W, L and SV to every PlayerList
                    ' entry that equals them, so duplicate names are all credited.
                    If AR(23) = PlayerList(ThrowCount) Then PStats(ThrowCount, 0, 21) += 1

                    If AR(24) = PlayerList(ThrowCount) Then PStats(ThrowCount, 0, 22) += 1

                    If AR(25) = PlayerList(ThrowCount) Then PlyrStats3kyr = True : PStats(ThrowCount, 0, 23) += 1

                    ' ThrowH and ThrowH2 are cleared for each record and set only on a match, so a
                    ' starter not in the list counts in no hand split. The ElseIf means a name
                    ' matching both AR(720) and AR(740) sets only ThrowH.
                    If AR(720) = PlayerList(ThrowCount) Then
                        ' The throws attribute of the pitcher named in AR(720) chooses the hand
                        ' split for the AR(702) side.
                        ThrowH = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & ThrowCount & "]").Attributes("throws").InnerText.Trim
                    ElseIf AR(740) = PlayerList(ThrowCount) Then
                        ' ThrowH2 does the same for the pitcher in AR(740).
                        ThrowH2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & ThrowCount & "]").Attributes("throws").InnerText.Trim
                    End If
                Next
                'YEAR,DATE,HOMETEAM_ID, GAME_ID,WINNING_RBI,GAME_TYPE,LP,WP,GS,team,home,away,GDH,W,WL,Sv,pitcher,
                Dim homeid As Integer = 0, awayid As Integer = 0
                ' If no team code matches, TeamNo and awayid stay 0 and the counts land in the
                ' league row. If several teams share a code, the last one wins.
                TeamNo = 0
                For homeid = 1 To 80
                    If pitcherteams(homeid) = AR(702) Then
                        TeamNo = homeid
                    End If
                    If pitcherteams(homeid) = AR(703) Then
                        awayid = homeid
                    End If
                Next
                ' A higher AR(191) credits the AR(702) team. For 5 to 3 with ThrowH "R" and
                ' ThrowH2 "L", that team gets row 2 field 21 and row 1 field 22 added, plus a row
                ' 3 win, and the AR(703) team gets a row 3 loss.
                If Val(AR(191)) > Val(AR(192)) Then
                    If ThrowH = "L" Then TeamStats(TeamNo, 1, 21) += 1
                    If ThrowH = "R" Then TeamStats(TeamNo, 2, 21) += 1
                    If ThrowH2 = "L" Then TeamStats(TeamNo, 1, 22) += 1
                    If ThrowH2 = "R" Then TeamStats(TeamNo, 2, 22) += 1
                    TeamStats(TeamNo, 3, 21) += 1
                    If PlyrStats3kyr = True Then
                        TeamStats(TeamNo, 3, 23) += 1
                    End If
                    TeamStats(awayid, 3, 22) += 1 'this can be official, dont know for offi
                    If (Val(AR(192))) = 0 Then TeamStats(TeamNo, 3, 29) += 1
                Else
                    If ThrowH2 = "L" Then TeamStats(TeamNo, 1, 21) += 1
                    If ThrowH2 = "R" Then TeamStats(TeamNo, 2, 21) += 1
                    If ThrowH = "L" Then TeamStats(TeamNo, 1, 22) += 1
                    If ThrowH = "R" Then TeamStats(TeamNo, 2, 22) += 1
                    TeamStats(awayid, 3, 21) += 1
                    If PlyrStats3kyr = True Then
                        TeamStats(awayid, 3, 23) += 1
                    End If
                    TeamStats(TeamNo, 3, 22) += 1
                    If (Val(AR(191))) = 0 Then TeamStats(awayid, 3, 29) += 1
                End If

            End If ' End If of Valid Record
        Loop
        FileClose(SSNum)

        ' Each player's 81 values are joined with a trailing "~", the same format TildaParser
        ' reads back.
        For PCount As Integer = 1 To PlayerLast
            PB = "" : RecCount = 0

            For RecCount = 0 To 80
                PB &= PStats(PCount, 0, RecCount).ToString & "~"
            Next RecCount
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PCount & "]/PITCH/STATSvsLHB")
            xmlElement.InnerText = PB

            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PCount & "]/STATS")
            xmlElement.SetAttribute("W", PStats(PCount, 0, 21).ToString)
            xmlElement.SetAttribute("L", PStats(PCount, 0, 22).ToString)
            xmlElement.SetAttribute("SV", PStats(PCount, 0, 23).ToString)
        Next
        ' These sums add to the league values loaded from XML, whose fields 21-23 and 29 were
        ' zeroed at the start.
        For L = 1 To 2
            For PCount As Integer = (L - 1) * 40 + 1 To L * 40
                TeamStats(0, L, 21) += TeamStats(PCount, 3, 21)
                TeamStats(0, L, 22) += TeamStats(PCount, 3, 22)
                TeamStats(0, L, 23) += TeamStats(PCount, 3, 23)
                TeamStats(0, L, 29) += TeamStats(PCount, 3, 29)
            Next
        Next


        ' League row 3 totals all 80 teams.
        For PCount As Integer = 1 To 80
            TeamStats(0, 3, 21) += TeamStats(PCount, 3, 21)
            TeamStats(0, 3, 22) += TeamStats(PCount, 3, 22)
            TeamStats(0, 3, 23) += TeamStats(PCount, 3, 23)
            TeamStats(0, 3, 29) += TeamStats(PCount, 3, 29)
        Next

        ' All three split rows of every team are rewritten, including the hand-split counts in
        ' rows 1 and 2.
        For TeamNo = 1 To 80
            For RecCount = 1 To 3
                Str_W = ""
                xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamNo & "]/STATS/PITCH[" & RecCount & "]")
                For L = 0 To 80
                    Str_W &= TeamStats(TeamNo, RecCount, L).ToString & "~"
                Next
                xmlElement.InnerText = Str_W
            Next RecCount
        Next TeamNo

        For TeamNo = 1 To 3
            Str_W = ""
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & TeamNo & "]/PITCH[3]")
            For L = 0 To 80
                Str_W &= TeamStats(0, TeamNo, L).ToString & "~"
            Next
            xmlElement.InnerText = Str_W

        Next TeamNo

        ProgressBar1.Value = 0

        SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' Runs the whole recount from the toolbar button.
    ''' </summary>
    Private Sub tbBtnWLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnWLS.Click
        WLS()
    End Sub

    ''' <summary>
    ''' Replaces fields 70 and 71 of each batter's STATSvsLHP string with AR(236) and AR(238) from
    ''' the record that matches that batter. A match needs the last and first names in AR(1) and
    ''' AR(2) to agree, ignoring case. Unmatched names are appended to txtNameless.
    ''' </summary>
    Private Sub tbBtnUBR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnUBR.Click
        Dim L As Short, RecCount As Single
        Dim xmlElement As System.Xml.XmlElement, AR() As String = New String(300) {}
        ' PlyrStats is sized by PlayerLast, so players must be numbered 1 to PlayerLast in
        ' PLAYERDATA.
        Dim PlyrStats(PlayerLast, 80) As Integer, NFP As Short, NotFoundPlayers As String = "Players not found:" & vbCrLf

        txtNameless.Text = NotFoundPlayers
        ProgressBar1.Maximum = PlayerLast
        For L = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = L

            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & L & "]/HIT/STATSvsLHP")
            For RecCount = 0 To 80
                PlyrStats(L, RecCount) = Val(TildaParser(xmlElement.InnerText.Trim, 0, RecCount))
            Next RecCount
            ' Fields 70 and 71 are cleared so batters with no matching record end up with 0.
            PlyrStats(L, 70) = 0
            PlyrStats(L, 71) = 0
        Next

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        L = 0 : RecCount = 0.0
        Do While Not EOF(SSNum)
            Application.DoEvents()

            ' Unread slots default to "0", as in WLS.
            For L = 0 To 300 : AR(L) = "0" : Next

            ' in case we get past the number of records, then this keeps us from reading past the last one
            RecCount = RecCount + 1
            If RecCount > Records Then RecCount = 1

            ProgressBar1.Value = RecCount
            lblCount.Text = RecCount.ToString

            For L = 1 To StatsCount
                'This should read each value seperated by commas in order (2,4,6)
                Input(SSNum, AR(StatsNumber(L)))
            Next
            NFP = 0
            If RecCount <> 1 Then
                For PNum = 1 To PlayerLast
                    xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PNum & "]")
                    If UCase(AR(1)) = UCase(xmlElement.GetAttribute("last")) And UCase(AR(2)) = UCase(xmlElement.GetAttribute("first")) Then
                        ' The first player whose names match is taken; players later in the list
                        ' with the same names are never filled.
                        NFP = PNum : Exit For
                    End If
                Next
                'YEAR,DATE,HOMETEAM_ID, GAME_ID,WINNING_RBI,GAME_TYPE,LP,WP,GS,team,home,away,GDH,W,WL,Sv,pitcher,
                If NFP = 0 Then
                    NotFoundPlayers &= AR(1) & " " & AR(2) & vbCrLf
                    With txtNameless : .Text &= AR(1) & " " & AR(2) & vbCrLf : End With
                Else
                    ' Values are assigned rather than added, so a later record for the same batter
                    ' replaces an earlier one.
                    PlyrStats(NFP, 70) = Val(AR(236))
                    PlyrStats(NFP, 71) = Val(AR(238))
                End If
            End If
        Loop
        FileClose(SSNum)
        ProgressBar1.Maximum = PlayerLast
        For L = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = L
            ' NotFoundPlayers now holds each output string; the unmatched names were already shown
            ' in txtNameless.
            NotFoundPlayers = ""
            RecCount = 0
            For RecCount = 0 To 80
                NotFoundPlayers &= PlyrStats(L, RecCount).ToString & "~"
            Next RecCount
            xmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & L & "]/HIT/STATSvsLHP")
            xmlElement.InnerText = NotFoundPlayers
        Next

        ProgressBar1.Value = 0

        ' Writes the updated document back to BBFile.
        SaveBBFile(xmlBB, BBFile)
    End Sub


End Class
