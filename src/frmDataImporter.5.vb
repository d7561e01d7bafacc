Imports System.Xml

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    'This section contains the code to map main data from retrosheet game input files
    'These files contain most of the statistical data as well as manager tendencies and situation-based performance information

    ''' <summary>
    ''' Compiles managerial action information for each team and for the league.
    ''' </summary>
    ''' <remarks>
    ''' This data can be used for real-life managerial decisions made by the computer or opposing human manager
    ''' </remarks>
    Private Sub ManagerProfile()


        'Starts by getting the team names

        Dim V1 As Integer
        Dim T As Integer
        Dim BBSub As XmlElement
        Dim stats As String = ""
        Dim C(800) As String
        Dim Teams(80) As String
        Dim TotalTeams As Integer
        ' First index is the team (0 holds league totals, 1 to 80 match TEAMDATA positions), then
        ' action 0 to 5, outs 0 to 2, base-runner index, score index 0 to 10, and inning index 0
        ' to 2. An outs value read from the file above 2 would fall outside the array.
        Dim Managers(80, 5, 2, 8, 10, 2) As Integer
        Dim II, TTT As Integer
        Dim NTeams(1) As Integer
        Dim Pitcher1, Pitcher2 As Short
        Dim RealPitcher1, RealPitcher2 As Boolean
        Dim FoundLabels As String
        Dim Temp As Integer
        Dim Inning As Integer
        'Closes file, setup for reading all stats data
        FileClose(SSNum)
        ProgressBar1.Maximum = Records
        ' The file is reopened on a new handle so that reading starts again from the first record.
        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Catch
            MsgBox("Could not open file.")

            Exit Sub

        End Try



        'Begins counting teams

        For T = 1 To 80
            ' This expects 80 TEAMDATA entries, each with a TEAMINITIALS element that has a retro
            ' attribute. A team's position here is the same position its baseline is written back
            ' to.
            Teams(T) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(T) & "]/TEAMINITIALS").Attributes("retro").InnerText.Trim
            If Teams(T) <> "" Then
                TotalTeams += 1
            End If
        Next T

        ' An empty retro code leaves that slot unused, so at least one team is needed before
        ' anything can match.
        If TotalTeams < 1 Then
            MsgBox("Please import the Retrosheet 3-letter team designations before using this function.")
            FileClose(SSNum)
            Exit Sub
        End If

        txtFoundLabels.Text &= vbCrLf & "Compiling Managerial Data " & vbCrLf

        lblProgress.Text = "Extra Bases Taken..."


        'Scans file for data related to managerial actions

        TotalTeams = 0
        Do Until EOF(SSNum)

            System.Windows.Forms.Application.DoEvents()

            'Starts by reading in the file

            For V1 = 0 To 800
                ' Resetting every slot to "0" stops an unmapped field from keeping the previous
                ' record's value.
                C(V1) = "0"
            Next V1

            TotalTeams += 1
            ' This wraps the count back to 1 so the progress value never goes past Maximum, which
            ' would throw.
            If TotalTeams > Records Then
                TotalTeams = 1
            End If
            ProgressBar1.Value = TotalTeams
            lblCount.Text = TotalTeams.ToString & "/" & Records.ToString


            For V1 = 1 To StatsCount

                ' Fields are read in file order, so StatsNumber(1 To StatsCount) must list the
                ' slots in that same order, and each entry must be within 0 to 800.
                Input(SSNum, C(StatsNumber(V1)))
            Next


            ' This must run before the team loop, because the checks below compare C(703). A value
            ' of "0" means the field was not read for this record.
            If C(703) = "0" Then C(703) = Mid(C(180), 1, 3)

            ' Every record is checked against all 80 teams. If two TEAMDATA entries share the same
            ' initials, slot 0 is incremented once for each match.
            For II = 1 To 80

                'Checks if player batting is after proper situations have been met (base hits, key location on base, etc...)
                If C(189) = "0" Then

                    ' When C(189) is "0", actions 0 to 3 are credited to the team in C(702).
                    ' Otherwise they are credited to C(703). Code 15 (action 5) goes to the other team.
                    If C(702) = Teams(II) Then

                        ' Selects correct team.
                        'Increments general
                        Managers(II, 0, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        Managers(0, 0, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1

                        'Makes sure that someone hit the ball


                        If C(136) = "T" Then
                            'Increments general
                            Managers(II, 1, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                            Managers(0, 1, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        End If

                        'Puts events in respective locations


                        If ((C(131) = "20") Or (C(131) = "21")) And (C(161) <> "" Or C(162) <> "") Then
                            Pitcher1 = 0
                            Pitcher2 = 0
                            RealPitcher1 = False
                            RealPitcher2 = False
                            If C(161) <> "" Then
                                Pitcher1 = 1 'A runner is present (no advance)
                            End If
                            If C(162) <> "" Then
                                Pitcher2 = 1  'A runner is present (no advance)
                            End If

                            If C(131) = "20" Then
                                If Pitcher1 <> 0 And Val(C(174)) >= 3 Then
                                    RealPitcher1 = True 'A runner is present (advance to 3rd automatic)
                                End If
                                If Pitcher2 <> 0 And Val(C(175)) >= 4 Then
                                    RealPitcher2 = True  'A runner is present (advance to home automatic)
                                End If
                            ElseIf C(131) = "21" Then
                                If Pitcher1 <> 0 And Val(C(174)) >= 4 Then
                                    RealPitcher1 = True 'A runner is present (advance to home automatic)
                                End If
                            End If

                            ' And binds tighter than Or, so this counts one opportunity when only
                            ' slot 161 is filled, or when that runner took the extra base.
                            If Pitcher1 <> 0 And Pitcher2 = 0 Or RealPitcher1 Then
                                'Increments general
                                Managers(0, 2, 0, 0, ScoreSituation(C), 0) += 1
                                NTeams(0) += 1
                                Managers(II, 2, 0, 0, ScoreSituation(C), 0) += 1
                                If RealPitcher1 Then

                                    Managers(0, 2, 1, 0, ScoreSituation(C), 0) += 1
                                    NTeams(1) += 1
                                    Managers(II, 2, 1, 0, ScoreSituation(C), 0) += 1
                                End If
                            End If
                            ' A runner in slot 162 always counts as its own opportunity, separate
                            ' from the runner in slot 161.
                            If Pitcher2 <> 0 Then

                                'Increments general
                                Managers(0, 2, 0, 0, ScoreSituation(C), 0) += 1
                                NTeams(0) += 1
                                Managers(II, 2, 0, 0, ScoreSituation(C), 0) += 1
                                If RealPitcher2 Then

                                    Managers(0, 2, 1, 0, ScoreSituation(C), 0) += 1
                                    NTeams(1) += 1
                                    Managers(II, 2, 1, 0, ScoreSituation(C), 0) += 1
                                End If
                            End If
                        End If

                        ' Any one of these flags counts once for action 3, not once per flag.
                        If (C(164) = "T") Or (C(165) = "T") Or (C(166) = "T") Or (C(167) = "T") Or (C(168) = "T") Or (C(169) = "T") Or (C(170) = "T") Or (C(171) = "T") Or (C(172) = "T") Then
                            'Increments general
                            Managers(II, 3, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                            Managers(0, 3, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        End If
                    End If

                    If C(703) = Teams(II) Then

                        'Checks if player batting is after proper bunting situation
                        If C(131) = "15" Then
                            Managers(II, 5, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1

                            Managers(0, 5, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        End If
                    End If

                Else ' There's no batter (this means it's an NP)



                    If C(703) = Teams(II) Then

                        ' Selects correct team.
                        'Increments general
                        Managers(II, 0, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        Managers(0, 0, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1

                        'Makes sure that someone hit the ball


                        If C(136) = "T" Then
                            'Increments general
                            Managers(II, 1, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                            Managers(0, 1, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        End If

                        'Puts events in respective locations


                        If ((C(131) = "20") Or (C(131) = "21")) And (C(161) <> "" Or C(162) <> "") Then
                            Pitcher1 = 0
                            Pitcher2 = 0
                            RealPitcher1 = False
                            RealPitcher2 = False
                            If C(161) <> "" Then
                                Pitcher1 = 1 'A runner is present (no advance)
                            End If
                            If C(162) <> "" Then
                                Pitcher2 = 1  'A runner is present (no advance)
                            End If

                            If C(131) = "20" Then
                                If Pitcher1 <> 0 And Val(C(174)) >= 3 Then
                                    RealPitcher1 = True 'A runner is present (advance to 3rd automatic)
                                End If
                                If Pitcher2 <> 0 And Val(C(175)) >= 4 Then
                                    RealPitcher2 = True  'A runner is present (advance to home automatic)
                                End If
                            ElseIf C(131) = "21" Then
                                If Pitcher1 <> 0 And Val(C(174)) >= 4 Then
                                    RealPitcher1 = True 'A runner is present (advance to home automatic)
                                End If
                            End If

                            If Pitcher1 <> 0 And Pitcher2 = 0 Or RealPitcher1 Then
                                'Increments general
                                Managers(0, 2, 0, 0, ScoreSituation(C), 0) += 1
                                NTeams(0) += 1
                                Managers(II, 2, 0, 0, ScoreSituation(C), 0) += 1
                                If RealPitcher1 Then

                                    Managers(0, 2, 1, 0, ScoreSituation(C), 0) += 1
                                    NTeams(1) += 1
                                    Managers(II, 2, 1, 0, ScoreSituation(C), 0) += 1
                                End If
                            End If
                            If Pitcher2 <> 0 Then

                                'Increments general
                                Managers(0, 2, 0, 0, ScoreSituation(C), 0) += 1
                                NTeams(0) += 1
                                Managers(II, 2, 0, 0, ScoreSituation(C), 0) += 1
                                If RealPitcher2 Then

                                    Managers(0, 2, 1, 0, ScoreSituation(C), 0) += 1
                                    NTeams(1) += 1
                                    Managers(II, 2, 1, 0, ScoreSituation(C), 0) += 1
                                End If
                            End If
                        End If

                        If (C(164) = "T") Or (C(165) = "T") Or (C(166) = "T") Or (C(167) = "T") Or (C(168) = "T") Or (C(169) = "T") Or (C(170) = "T") Or (C(171) = "T") Or (C(172) = "T") Then
                            'Increments general
                            Managers(II, 3, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                            Managers(0, 3, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        End If

                    End If

                    If C(702) = Teams(II) Then

                        'Checks if player batting is after proper bunting situation
                        If C(131) = "15" Then
                            Managers(II, 5, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1

                            Managers(0, 5, CInt(Val(C(160))), BaseRunnerSituation(C), ScoreSituation(C), InningSituation(C)) += 1
                        End If

                    End If


                End If

            Next II
        Loop
        NTeams = NTeams

        'Records managers to XML

        BBSub = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/LGBASELINE")

        stats = ""

        FoundLabels = ""

        For II = 0 To 5

            For TTT = 0 To 2
                For Inning = 0 To 2
                    For Temp = 0 To 7
                        For T = 0 To 10
                            ' Each baseline holds 6 x 3 x 3 x 8 x 11 = 1584 counts, each followed
                            ' by "~". The order is action, outs, inning, base-runner, then score
                            ' innermost. This differs from the array's index order, so anything
                            ' reading the baseline must use this order.
                            stats &= Managers(0, II, TTT, Temp, T, Inning) & "~"

                            'Checks for types of plate appearance

                            If II = 3 Then FoundLabels &= Managers(0, II, TTT, Temp, T, Inning) & "~"

                        Next T

                    Next Temp
                Next Inning
            Next TTT


        Next II

        ' This overwrites the previous league baseline rather than adding to it.
        BBSub.InnerText = stats



        For II = 1 To 80

            BBSub = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(II) & "]/COACH/TMBASELINE")

            stats = ""

            FoundLabels = ""

            For V1 = 0 To 5

                For TTT = 0 To 2
                    For Inning = 0 To 2
                        For Temp = 0 To 7
                            For T = 0 To 10
                                ' Team baselines use the same 1584-value order as the league
                                ' baseline.
                                stats &= Managers(II, V1, TTT, Temp, T, Inning) & "~"

                                'Checks for types of plate appearance

                                If V1 = 3 Then FoundLabels &= Managers(0, V1, TTT, Temp, T, Inning) & "~"

                            Next T
                        Next Temp
                    Next Inning
                Next TTT


            Next V1

            BBSub.InnerText = stats

        Next II

        ' The document is saved once, after every team has been written. Until then the changes
        ' exist only in xmlBB.
        SaveBBFile(xmlBB, BBFile)

        'Cleanup
        FileClose(SSNum)

        lblProgress.Text &= "Finished"

        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' C(190) values of 1 to 3 give 0, 4 to 6 give 1, and 7 or higher (extra innings included) give
    ''' 2. A non-numeric value reads as 0 and falls in the first group.
    ''' </summary>
    Private Function InningSituation(ByVal C() As String) As Short
        'Turns the inning into a situation index

        Dim TempText As Double

        TempText = Val(C(190))

        If TempText <= 3 Then
            InningSituation = 0
        ElseIf TempText <= 6 Then
            InningSituation = 1
        Else
            InningSituation = 2
        End If


    End Function
    ''' <summary>
    ''' An empty string marks an empty slot in C(161) to C(163). The string built below is the
    ''' occupancy of those three slots in order, and it is mapped to 0 to 7.
    ''' </summary>
    Private Function BaseRunnerSituation(ByVal C() As String) As Short
        'This converts base runners into a situation index

        Dim TempText As String
        Dim V2 As Short
        TempText = ""


        For V2 = 1 To 3
            If C(160 + V2) <> "" Then
                TempText &= "1"
            Else
                TempText &= "0"
            End If
        Next

        Select Case TempText
            Case "100"
                BaseRunnerSituation = 1
            Case "010"
                BaseRunnerSituation = 2
            Case "001"
                BaseRunnerSituation = 3
            Case "110"
                BaseRunnerSituation = 4
            ' For example, slots 161 and 163 filled with 162 empty gives "101", which maps to 5.
            Case "101"
                BaseRunnerSituation = 5
            Case "011"
                BaseRunnerSituation = 6
            Case "111"
                BaseRunnerSituation = 7
            Case Else
                BaseRunnerSituation = 0
        End Select

    End Function

End Class
