' Imports play-by-play records from the delimited stats file named by SSFile into the league XML
' held in xmlBB, then saves it with SaveBBFile. Each import reopens SSFile on the shared handle
' SSNum and reads StatsCount fields per record into a string array, at the slots listed in
' StatsNumber. It skips the first record and updates nodes found by XPath under /LEAGUEDATA. The
' imports write team retro initials, a per-player cERA attribute, or extra-base-taken counts. They
' share form-level state: SSNum, SSFile, Records, StatsCount, StatsNumber, PlayerLast, PlayerList
' and BBFile.
Imports System.IO
Imports System.Xml
Imports System.Math

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ' Array to hold list of stats to Save


    Private Function ScoreSituation(ByVal C() As String) As Int16
        ' Returns a bucket from 0 to 10 built from the run difference C(191) minus C(192); a side
        ' flag in C(189) decides the sign. Leads of 0 to 5 map to themselves, and leads above 5
        ' clamp to 5. Deficits map to 5 plus the deficit, clamped to 10. For example, 2 minus 5
        ' with C(189) = "0" gives -3 and then 8; with C(189) = "1" the same score gives 3; a
        ' deficit of 7 gives 12, clamped to 10.
        ScoreSituation = Val(C(191)) - Val(C(192))
        If C(189) = "0" Then
            ScoreSituation = ScoreSituation
        Else
            ' Any C(189) value other than "0" flips the difference to the other side's view.
            ScoreSituation = ScoreSituation * -1
        End If
        If ScoreSituation > 5 Then
            ScoreSituation = 5
        End If
        If ScoreSituation < 0 Then
            ' Subtracting a negative value adds its size, so -1 becomes 6 and -5 becomes 10,
            ' keeping deficits above every lead bucket.
            ScoreSituation = 5 - ScoreSituation
        End If
        If ScoreSituation > 10 Then
            ScoreSituation = 10
        End If

    End Function


    ''' <summary>
    ''' Reads every record and copies the retro code in C(704) onto the TEAMINITIALS element of each
    ''' team whose initials equal C(705), both as a "retro" attribute and into RetroInitials.
    ''' </summary>
    Private Sub tbBtnTeamInitials_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnTeamInitials.Click
        Dim C(800) As String
        Dim I As Int16
        Dim Count As Single
        Dim T As XmlElement
        txtFoundLabels.Text &= vbCrLf & "Importing Team Initials " & vbCrLf
        lblProgress.Text = "Importing Team Initials"
        Me.Cursor = Cursors.WaitCursor

        ' Releases whatever an earlier import left open on SSNum before FreeFile hands out a new
        ' number.
        FileClose(SSNum)
        ProgressBar2.Value = 8
        ' The progress bar maximum is Records, and Count wraps back to 1 past Records, so
        ' ProgressBar1.Value never goes out of range.
        ProgressBar1.Maximum = Records
        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        While Not EOF(SSNum)
            Application.DoEvents()

            'reset data
            For I = 0 To 800
                ' Every slot is reset to "0" for each record, so a field this record does not
                ' supply reads as "0" rather than keeping the previous record's value; the C(705)
                ' <> "0" test below depends on this.
                C(I) = "0"
            Next I
            Count = Count + 1
            If Count > Records Then
                Count = 1
            End If
            ProgressBar1.Value = Count
            lblCount.Text = Count.ToString

            'load data var
            For I = 1 To StatsCount
                ' Input reads the next delimited field; StatsNumber(I) chooses the slot, so C is
                ' indexed by stat column number rather than by read order.
                Input(SSNum, C(StatsNumber(I)))
            Next

            ' Count = 1 marks the first record, which is skipped; after a wrap past Records, the
            ' record that resets Count to 1 is skipped too.
            If Count = 1 Then
                'nothing
            Else
                ' Team positions 1 to 80 are scanned on every record, and a record can tag several
                ' teams if their initials repeat.
                For I = 1 To 80

                    T = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & I & "]/TEAMINITIALS")
                    ' A match needs equal trimmed initials, a C(705) that is not the "0" default,
                    ' and initials that are not blank after Trim2.
                    If T.InnerText.Trim = C(705) And C(705) <> "0" And Trim2(T.InnerText.Trim) <> "" Then
                        T.SetAttribute("retro", C(704))
                        RetroInitials(I) = C(704).Trim
                    End If
                Next
            End If

        End While
        FileClose(SSNum)

        ' The XML is written to BBFile once, after the whole file has been read.
        SaveBBFile(xmlBB, BBFile)
        ProgressBar2.Value = 0
        Me.Cursor = Cursors.Default 'normal cursor

    End Sub

    ''' <summary>
    ''' Matches each record to a player by name and stores C(240) as the cERA attribute on that
    ''' player's FIELD/STATS[2]. Records with no match are listed in txtNameless.
    ''' </summary>
    Private Sub cERA()
        Dim L As XmlElement
        Dim C(400) As String
        Dim I As Int16
        Dim Count As Single
        Dim Temp As String = "Names in file not found in database:" & vbCrLf & vbCrLf

        txtFoundLabels.Text &= vbCrLf & "Importing cERA" & vbCrLf
        lblProgress.Text = "Importing cERA"
        FileClose(SSNum)
        ProgressBar1.Maximum = Records
        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        While Not EOF(SSNum)
            Application.DoEvents()

            For I = 0 To 400
                C(I) = "0"
            Next I
            Count = Count + 1
            If Count > Records Then
                Count = 1
            End If
            ProgressBar1.Value = Count
            lblCount.Text = Count.ToString

            'load data var
            For I = 1 To StatsCount
                Input(SSNum, C(StatsNumber(I)))
            Next

            If Count = 1 Then
                'nothing
            Else
                For I = 1 To PlayerLast
                    ' C(1) followed by C(2) is compared, ignoring case, with the player's last
                    ' name followed by the first name. The first player that matches wins, because
                    ' of Exit For.
                    If UCase(C(1)) & UCase(C(2)) = UCase(ExtractLastName(I)) & UCase(ExtractFirstName(I)) Then
                        L = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[2]")
                        L.SetAttribute("cERA", C(240))
                        Exit For
                    End If
                Next

                If I > PlayerLast Then
                    Temp &= C(1) & ", " & C(2) & vbCrLf
                End If
            End If

        End While
        FileClose(SSNum)

        SaveBBFile(xmlBB, BBFile)

        txtNameless.Text = Temp

    End Sub


    Private Sub tbBtnCERA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnCERA.Click
        cERA()
    End Sub

    Private Sub tbBtnXtraBaseTaken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnXtraBaseTaken.Click
        XBT()
    End Sub

    ''' <summary>
    ''' Runs in three passes. The first clears the extra-base slots of every player and saves. The
    ''' second tallies runner and pitcher counts from the records. The third writes those tallies
    ''' back into the tilde lists and saves again.
    ''' </summary>
    Private Sub XBT()
        Dim C(800) As String
        'xBASETAKEN bat = xtraBaseTaken
        Dim BatXBT(,) As Int16 = New Int16(PlayerLast, 1) {}
        ' Rows are player positions from 0 to PlayerLast; column 0 counts qualifying plays and
        ' column 1 the plays where the runner met the scoring test.
        Dim Pit1XBT(,) As Int16 = New Int16(PlayerLast, 1) {}
        Dim Pit2XBT(,) As Int16 = New Int16(PlayerLast, 1) {}
        Dim Pit3XBT(,) As Int16 = New Int16(PlayerLast, 1) {}
        Dim XBTbuffer As String = " "
        Dim T As XmlElement
        Dim P As XmlElement
        Dim I As Int16

        Dim Runner1, Runner2 As Int16
        Dim scr1, scr2 As Boolean
        Dim PlayWeight(9) As Int16
        Dim W(80) As Single
        Dim X(40) As Single
        Dim Total(1) As Integer
        Dim Count As Single

        ' Returns without reading when SSFile is empty or is still a wildcard pattern such as
        ' "*.APC" or "*.CSV".
        If SSFile = "*.APC" Or SSFile = "" Or SSFile = vbNullString Then Exit Sub

        If SSFile = "" Or SSFile = "*.CSV" Then
            Exit Sub
        End If

        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        ProgressBar1.Maximum = Records
        ProgressBar2.Maximum = 8

        For I = 1 To PlayerLast

            XBTbuffer = ""

            T = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/HIT/STATSvsLHP")
            Count = 0.0F
            Do While (Count <= 80.0F)
                ' The batting list holds 81 tilde-separated values, indexes 0 to 80; Val turns a
                ' missing or non-numeric piece into 0.
                W(CInt(Count)) = Val(TildaParser(T.InnerText.Trim, 80, CInt(Count)))

                Count = Count + 1.0F
            Loop


            ' Slots 68 and 69 hold the batter's extra-base counts and are zeroed here, then filled
            ' in the third pass.
            W(68) = 0
            W(69) = 0


            Count = 0
            Do While (Count <= 80.0F)
                ' The list is rebuilt with a "~" after each value, and W is cleared as it goes so
                ' the next player starts from zeros.
                XBTbuffer = XBTbuffer & W(CInt(Count)).ToString & "~"
                W(CInt(Count)) = 0
                Count = Count + 1.0F
            Loop
            T.InnerText = XBTbuffer


            '''''Write To Pitcher
            XBTbuffer = ""
            P = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[7]")

            Count = 0.0F
            Do While (Count <= 40.0F)
                ' Pitcher lists hold 41 values, indexes 0 to 40; X is indexed with the Single
                ' Count, which is converted to an integer index.
                X(Count) = Val(TildaParser(P.InnerText.Trim, 0, CInt(Count)))
                Count = Count + 1.0F
            Loop

            ' Slots 11 and 12 are the pitcher-side extra-base counts, cleared here and set from
            ' Pit1XBT, Pit2XBT or Pit3XBT later.
            X(11) = 0
            X(12) = 0

            Count = 0
            Do While (Count <= 40.0F)
                XBTbuffer = XBTbuffer & X(Count).ToString & "~"
                X(Count) = 0
                Count = Count + 1.0F
            Loop
            P.InnerText = XBTbuffer

            ''''WriteToPitcherPlayers VS LHBats
            XBTbuffer = ""
            P = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[8]")

            Count = 0.0F
            Do While (Count <= 40.0F)
                X(Count) = Val(TildaParser(P.InnerText.Trim, 0, CInt(Count)))

                Count = Count + 1.0F
            Loop

            X(11) = 0
            X(12) = 0

            Count = 0
            Do While (Count <= 40.0F)
                XBTbuffer = XBTbuffer & X(Count).ToString & "~"
                X(Count) = 0

                Count = Count + 1.0F
            Loop
            P.InnerText = XBTbuffer

            ''''WriteToPitcherPlayers VS RHBats
            XBTbuffer = ""

            P = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[9]")

            Count = 0.0F
            Do While (Count <= 40.0F)
                X(Count) = Val(TildaParser(P.InnerText.Trim, 0, CInt(Count)))

                Count = Count + 1.0F
            Loop

            X(11) = 0
            X(12) = 0

            Count = 0
            Do While (Count <= 40.0F)
                XBTbuffer = XBTbuffer & X(Count).ToString & "~"
                X(Count) = 0
                Count = Count + 1.0F
            Loop
            P.InnerText = XBTbuffer
        Next

        ' The cleared values are saved before any record is read.
        SaveBBFile(xmlBB, BBFile)

        txtFoundLabels.Text &= vbCrLf & "Compiling Test Data " & vbCrLf
        lblProgress.Text = "Extra Bases Taken..."

        ' Count is reset because the loops above left it at 41; without the reset the first record
        ' would not have Count = 1 and would not be skipped.
        Count = 0
        While Not EOF(SSNum)
            Application.DoEvents()
            For I = 0 To 800
                C(I) = "0"
            Next I
            Count = Count + 1.0F
            If Count > Records Then
                Count = 1.0F
            End If
            ProgressBar1.Value = Count
            lblCount.Text = Count.ToString & "/" & Records.ToString

            For I = 1 To StatsCount
                Input(SSNum, C(StatsNumber(I)))
            Next

            '================================== PointScoring Part Begins Here
            For I = 0 To 9
                PlayWeight(I) = 0
            Next I

            ' Runner IDs and scoring flags are cleared per record, so one play's runners never
            ' carry into the next.
            Runner1 = 0 : Runner2 = 0 : scr1 = False : scr2 = False

            If Count = 1 Then
                'nothing
            Else
                ' Only play codes "20" and "21" with at least one runner name in C(161) or C(162)
                ' are tallied.
                If (C(131) = "20" Or C(131) = "21") AndAlso (C(161) <> "" Or C(162) <> "") Then
                    '....find playerid number if there is a playername....
                    For I = 1 To PlayerLast
                        ' The runner's position in PlayerList becomes his index into BatXBT; a
                        ' name not found leaves 0.
                        If C(161) = PlayerList(I) Then
                            Runner1 = I
                        End If
                        If C(162) = PlayerList(I) Then
                            Runner2 = I
                        End If
                        'IF THIS IS A HOMERUN
                        If C(131) = "20" Then
                            ' For code "20", runner 1 qualifies when C(174) is at least 3 and
                            ' runner 2 when C(175) is at least 4. For code "21", only runner 1 is
                            ' tested, with a threshold of 4. The checks run inside the lookup
                            ' loop, so they hold once the runner's index has been found.
                            If Runner1 <> 0 And Val(C(174)) >= 3 Then
                                scr1 = True
                            End If
                            If Runner2 <> 0 And Val(C(175)) >= 4 Then
                                scr2 = True
                            End If
                            'IF THIS ISN'T A HOMERUN
                        ElseIf C(131) = "21" Then
                            If Runner1 <> 0 And Val(C(174)) >= 4 Then
                                scr1 = True
                            End If
                        End If

                        'CSB
                        If C(157) = PlayerList(I) Then
                            ' Slots 7 to 9 of PlayWeight hold the player indexes named in C(157)
                            ' to C(159), used as rows for Pit1XBT to Pit3XBT.
                            PlayWeight(7) = I
                        End If
                        If C(158) = PlayerList(I) Then
                            PlayWeight(8) = I
                        End If
                        If C(159) = PlayerList(I) Then
                            PlayWeight(9) = I
                        End If
                    Next I
                    ' And binds tighter than Or, so this reads (Runner1 found And no Runner2) Or
                    ' scr1. With both runners found and C(174) = 2, runner 1 is not counted, but
                    ' runner 2 still is, below.
                    If Runner1 <> 0 And Runner2 = 0 Or scr1 = True Then
                        BatXBT(Runner1, 0) = BatXBT(Runner1, 0) + 1
                        Total(0) = Total(0) + 1
                        If scr1 = True Then
                            BatXBT(Runner1, 1) = BatXBT(Runner1, 1) + 1
                            Total(1) = Total(1) + 1
                        End If
                    End If
                    If Runner2 <> 0 Then
                        BatXBT(Runner2, 0) = BatXBT(Runner2, 0) + 1
                        Total(0) = Total(0) + 1
                        If scr2 = True Then
                            BatXBT(Runner2, 1) = BatXBT(Runner2, 1) + 1
                            Total(1) = Total(1) + 1
                        End If
                    End If

                    ' Only codes "7", "8" and "9" in C(143) add pitcher-side counts; codes "0" to
                    ' "6" do nothing.
                    Select Case C(143)
                        Case "0"
                        Case "1"
                        Case "2"
                        Case "3"
                        Case "4"
                        Case "5"
                        Case "6"
                        Case "7"    '-- Caught Stealing
                            If Runner1 <> 0 And Runner2 = 0 Then
                                ' When C(157) matched no player, PlayWeight(7) stays 0 and the
                                ' count lands in row 0, which the write pass, starting at 1, does
                                ' not store.
                                Pit1XBT(PlayWeight(7), 0) = Pit1XBT(PlayWeight(7), 0) + 1
                            End If
                            If Runner2 <> 0 Then
                                Pit1XBT(PlayWeight(7), 0) = Pit1XBT(PlayWeight(7), 0) + 1
                            End If
                            If scr1 = True Then
                                Pit1XBT(PlayWeight(7), 1) = Pit1XBT(PlayWeight(7), 1) + 1
                            End If
                            If scr2 = True Then
                                Pit1XBT(PlayWeight(7), 1) = Pit1XBT(PlayWeight(7), 1) + 1

                            End If
                        Case "8"    '--Pitcher Picked Off

                            If Runner1 <> 0 And Runner2 = 0 Then
                                Pit2XBT(PlayWeight(8), 0) = Pit2XBT(PlayWeight(8), 0) + 1
                            End If
                            If Runner2 <> 0 Then
                                Pit2XBT(PlayWeight(8), 0) = Pit2XBT(PlayWeight(8), 0) + 1
                            End If
                            If scr1 = True Then
                                Pit2XBT(PlayWeight(8), 1) = Pit2XBT(PlayWeight(8), 1) + 1
                            End If
                            If scr2 = True Then
                                Pit2XBT(PlayWeight(8), 1) = Pit2XBT(PlayWeight(8), 1) + 1
                            End If
                        Case "9"    '--Catcher Picked Off
                            If Runner1 <> 0 And Runner2 = 0 Then
                                Pit3XBT(PlayWeight(9), 0) = Pit3XBT(PlayWeight(9), 0) + 1
                            End If
                            If Runner2 <> 0 Then
                                Pit3XBT(PlayWeight(9), 0) = Pit3XBT(PlayWeight(9), 0) + 1
                            End If
                            If scr1 = True Then
                                Pit3XBT(PlayWeight(9), 1) = Pit3XBT(PlayWeight(9), 1) + 1
                            End If
                            If scr2 = True Then
                                Pit3XBT(PlayWeight(9), 1) = Pit3XBT(PlayWeight(9), 1) + 1
                            End If
                    End Select
                End If
            End If

        End While

        FileClose(SSNum)
        ' Third pass: the tallies are merged into each player's lists, and every other slot is
        ' left as it was read.
        For I = 1 To PlayerLast

            XBTbuffer = ""

            '''''Write To Batters
            T = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/HIT/STATSvsLHP")
            Count = 0.0F

            Do While (Count <= 80.0F)
                W(CInt(Count)) = Val(TildaParser(T.InnerText.Trim, 80, CInt(Count)))

                Count = Count + 1.0F
            Loop

            ' Column 0 of BatXBT goes to slot 68 and column 1 to slot 69.
            W(68) = BatXBT(I, 0)
            W(69) = BatXBT(I, 1)

            Count = 0
            Do While (Count <= 80.0F)
                XBTbuffer = XBTbuffer & W(CInt(Count)).ToString & "~"
                W(CInt(Count)) = 0
                Count = Count + 1.0F
            Loop
            T.InnerText = XBTbuffer


            '''''Write To Pitcher
            XBTbuffer = ""
            P = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[7]")

            Count = 0.0F
            Do While (Count <= 40.0F)
                X(Count) = Val(TildaParser(P.InnerText.Trim, 0, CInt(Count)))
                Count = Count + 1.0F
            Loop

            ' Counts from code "7" plays go to STATS[7].
            X(11) = Pit1XBT(I, 0)
            X(12) = Pit1XBT(I, 1)

            Count = 0
            Do While (Count <= 40.0F)
                XBTbuffer = XBTbuffer & X(Count).ToString & "~"
                X(Count) = 0
                Count = Count + 1.0F
            Loop
            P.InnerText = XBTbuffer

            ''''WriteToPitcherPlayers VS LHBats
            XBTbuffer = ""
            P = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[8]")

            Count = 0.0F
            Do While (Count <= 40.0F)
                X(Count) = Val(TildaParser(P.InnerText.Trim, 0, CInt(Count)))
                Count = Count + 1.0F
            Loop

            ' Counts from code "8" plays go to STATS[8].
            X(11) = Pit2XBT(I, 0)
            X(12) = Pit2XBT(I, 1)

            Count = 0
            Do While (Count <= 40.0F)
                XBTbuffer = XBTbuffer & X(Count).ToString & "~"
                X(Count) = 0

                Count = Count + 1.0F
            Loop
            P.InnerText = XBTbuffer

            ''''WriteToPitcherPlayers VS RHBats
            XBTbuffer = ""

            P = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & I & "]/FIELD/STATS[9]")

            Count = 0.0F
            Do While (Count <= 40.0F)
                X(Count) = Val(TildaParser(P.InnerText.Trim, 0, CInt(Count)))

                Count = Count + 1.0F
            Loop

            ' Counts from code "9" plays go to STATS[9].
            X(11) = Pit3XBT(I, 0)
            X(12) = Pit3XBT(I, 1)

            Count = 0
            Do While (Count <= 40.0F)
                XBTbuffer = XBTbuffer & X(Count).ToString & "~"
                X(Count) = 0
                Count = Count + 1.0F
            Loop
            P.InnerText = XBTbuffer
        Next

        SaveBBFile(xmlBB, BBFile)
        ' Shows the last string built, which is the STATS[9] list of the final player.
        txtNameless.Text = XBTbuffer

    End Sub

End Class
