' Builds and edits a team's pitching assignments, which are stored as twenty ROTATION/PITCHER
' nodes under the current TEAMDATA element of xmlBB. Clicking a slot label clears that slot. The
' auto-create menu items rank the team's pitchers by starts, saves, pitch offerings against left-
' and right-handed batters, and innings, fill slots in a fixed order, and write each choice
' through ExtractRetro. Every change is saved with SaveBBFile and redrawn with ShowLineup. All of
' this runs on the shared TeamCurrentRecord, Pitchers and xmlBB state, so the team index must be
' set before CreateRotation runs.
Partial Public Class frmRotation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every listed label shares this handler. Its Tag holds the slot number, which serves both as
    ''' the index into Rotation and as the 1-based XPath position of the PITCHER node. The slot is
    ''' zeroed in memory and in the XML, and the file is saved at once.
    ''' </summary>
    Private Sub lblRotation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRotation1.Click, lblRotation10.Click, lblRotation9.Click, lblRotation8.Click, lblRotation7.Click, lblRotation6.Click, lblRotation4.Click, lblRotation5.Click, lblRotation3.Click, lblRotation2.Click, lblLong4.Click, lblLong3.Click, lblLong2.Click, lblLong1.Click, lblSetupR.Click, lblSetupL.Click, lblCloser.Click, lblMiddleR.Click, lblMiddleL.Click
        Dim XMLElement As Xml.XmlElement

        'if they click on the name, remove the name
        'if they click on an empty box, do nothing

        Rotation(Val(sender.tag)) = 0
        XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/ROTATION/PITCHER[" & Val(sender.TAG) & "]")
        ' The integer 0 is stored as the text "0", while CreateRotation blanks slots with an empty
        ' string.
        XMLElement.InnerText = 0

        SaveBBFile(xmlBB, BBFile)
        ShowLineup()

    End Sub

    ''' <summary>
    ''' Picks up to nineteen pitchers for the current team in ten scoring passes. Each pass copies
    ''' one metric into Temp2 with the pitcher ids in Temp3, sorts both from high to low, and fills
    ''' one or more CreateRo slots. The result overwrites all twenty PITCHER nodes.
    ''' </summary>
    Private Sub CreateRotation()
        Dim I, J, K2, SpR, StartsAll, SavesAll, StartIndex, NumRecords As Int16
        Dim SpL As Integer
        Dim ScoringIndex As Int16
        Dim XMLElement As Xml.XmlElement
        Dim LH As Boolean
        Dim Aware() As Boolean
        Dim Starts() As Int16
        Dim Saves() As Int16
        Dim IPAll() As Int16
        Dim OfferingsLHB() As Int16
        Dim OfferingsRHB() As Int16
        Dim CreateRo() As Int16
        Dim CreateStandard As Int16
        Dim Temp2() As Int16
        Dim Temp3() As Int16

        ' These arrays are parallel to Pitchers by position. Only indexes 1 to 100 are used.
        ReDim Starts(100)
        ReDim Saves(100)
        ReDim IPAll(100)
        ReDim OfferingsLHB(100)
        ReDim OfferingsRHB(100)
        ReDim Aware(100)
        ReDim Temp3(100)
        ReDim Temp2(100)
        CreateStandard = 5
        ' CreateRo holds the chosen pitcher id for slots 1 to 20. Slots 6 to 10 and 20 are never
        ' assigned and stay 0.
        ReDim CreateRo(20)


        StartIndex = 0

        'blank out rotation
        For I = 1 To 20
            XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/ROTATION/PITCHER[" & CStr(I) & "]")
            XMLElement.InnerText = ""
        Next

        For I = 0 To 20
            CreateRo(I) = 0
        Next I

        For I = 1 To 100
            If Pitchers(I) <> 0 Then
                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/HIT/STATSLg")
                SpL = TildaParser(XMLElement.InnerText.Trim, 0, 1)
                Exit For
            End If
        Next

        If SpL = 0 Then SpL = 162

        For I = 1 To 100
            If Pitchers(I) <> 0 Then
                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/STATS")
                ' Val of "180.2" gives 180.2, which is stored in the Int16 as 180.
                IPAll(I) = Val(XMLElement.GetAttribute("IP").Trim)
                ' With SpL 162 the cut-off is 25 innings. Pitchers below it are zeroed in the
                ' shared Pitchers array itself, so they stay removed after this call.
                If IPAll(I) < 0.15432098765432098 * SpL Then
                    IPAll(I) = 0
                    Pitchers(I) = 0
                End If
            End If
        Next I


        For I = 1 To 100
            If Pitchers(I) <> 0 Then
                LH = False
                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/PITCH")
                ' A pitcher with a starting pitch count of 60 or less and some relief count has
                ' his starts halved below.
                If Val(XMLElement.Attributes("pitchCountStart").InnerText.Trim) <= 60 And Val(XMLElement.Attributes("pitchCountRelief").InnerText.Trim) > 0 Then
                    LH = True
                End If

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/STATS")
                Starts(I) = Val(XMLElement.GetAttribute("GS").Trim)
                ' The Int16 assignment rounds halves to even, so 7 starts become 4 and 5 starts
                ' become 2.
                If LH = True Then Starts(I) = Starts(I) * 0.5
                Saves(I) = Val(XMLElement.GetAttribute("SV").Trim)
                IPAll(I) = Val(XMLElement.GetAttribute("IP").Trim)

                ' Each offering total is field 0 of the fastball entry plus field 0 of the
                ' breaking-ball entry for that batter side.
                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/PITCH/vsLHBFast")
                OfferingsLHB(I) = Val(TildaParser(XMLElement.InnerText.Trim, 0, 0))

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/PITCH/vsLHBBrk")
                OfferingsLHB(I) = OfferingsLHB(I) + Val(TildaParser(XMLElement.InnerText.Trim, 0, 0))

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/PITCH/vsRHBFast")
                OfferingsRHB(I) = Val(TildaParser(XMLElement.InnerText.Trim, 0, 0))

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]/PITCH/vsRHBBrk")
                OfferingsRHB(I) = OfferingsRHB(I) + Val(TildaParser(XMLElement.InnerText.Trim, 0, 0))

                XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitchers(I) & "]")

                ' The total against same-handed batters is doubled: "L" doubles the LHB figure and
                ' "R" doubles the RHB figure.
                If XMLElement.GetAttribute("throws").Trim = "L" Then
                    OfferingsLHB(I) = OfferingsLHB(I) * 2
                End If
                If XMLElement.GetAttribute("throws").Trim = "R" Then
                    OfferingsRHB(I) = OfferingsRHB(I) * 2
                End If

                Aware(I) = False

            End If
        Next I

        ' ScoringIndex is an Int16 local that starts at 0, so the passes run 1 through 10.
        Do
            ScoringIndex = ScoringIndex + 1
            ' "Creating" has 8 characters, so after five dots the length reaches 13 and the text
            ' resets.
            tbTxtInfo.Text = tbTxtInfo.Text & "."
            If Len(tbTxtInfo.Text) > 12 Then tbTxtInfo.Text = "Creating"

            For I = 1 To 100
                Select Case ScoringIndex

                    Case 1
                        Temp2(I) = Starts(I)

                    Case 2
                        Temp2(I) = Saves(I)

                    Case 3, 5
                        Temp2(I) = OfferingsLHB(I)

                    Case 4, 6
                        Temp2(I) = OfferingsRHB(I)

                    Case 7, 8, 9, 10
                        Temp2(I) = IPAll(I)

                End Select

                ' Temp3 carries each pitcher id beside its metric, so the sort keeps the pairs
                ' together.
                Temp3(I) = Pitchers(I)
            Next I

            'Sort the data from high to low

            For K2 = 1 To 10
                ' This is a descending shell sort with gaps 50, 25, 12, 6, 3 and 1. StartsAll and
                ' SavesAll only hold the value and id being inserted. The K2 loop repeats the
                ' whole sort ten times over the same arrays.
                NumRecords = 100                                     'number of record to be sorted
                SpR = NumRecords \ 2
                StartsAll = 0
                SavesAll = 0

                Do While SpR >= 1
                    ' DoEvents lets the form repaint while the sort runs on the UI thread.
                    Application.DoEvents()
                    For I = (SpR + 1) To NumRecords
                        StartsAll = Temp2(I)
                        SavesAll = Temp3(I)

                        For J = I - SpR To 1 Step -SpR
                            ' The scan stops at the first value that is greater or equal, so ties
                            ' keep their earlier order. When the loop runs out, J ends one gap
                            ' below the last position tested, which makes J + SpR the insertion
                            ' slot.
                            If StartsAll <= Temp2(J) Then Exit For
                            Temp3(J + SpR) = Temp3(J)
                            Temp2(J + SpR) = Temp2(J)
                        Next J

                        Temp3(J + SpR) = SavesAll
                        Temp2(J + SpR) = StartsAll
                    Next I
                    SpR = SpR \ 2
                Loop
            Next K2

            Select Case ScoringIndex
                Case 1 'most starts
                    K2 = 0
                    CreateStandard = 5

                    ' With SpL 162 a starter needs more than 25 starts. For starts of 30, 28, 27,
                    ' 20 and 18, at I = 4 K2 is 3, which is less than 4, so CreateStandard drops
                    ' to 4 and slot 5 stays 0. Slots 1 to 4 always take the top four ids.
                    For I = 1 To 10
                        If Temp2(I) > 0.15432098765432098 * SpL Then
                            K2 = K2 + 1
                        End If

                        If K2 < I And K2 < 5 Then
                            CreateStandard = 4
                        End If

                        If I <= CreateStandard Then
                            CreateRo(I) = Temp3(I)
                            For J = 1 To 100
                                If Pitchers(J) = Temp3(I) Then
                                    Aware(J) = True
                                End If
                            Next J
                        End If
                    Next I

                Case 2 'most saves
                    ' The top saves leader fills slot 11 and is kept in StartIndex for the next
                    ' two passes.
                    CreateRo(11) = Temp3(1)
                    StartIndex = Temp3(1)
                    For J = 1 To 100
                        If Pitchers(J) = Temp3(1) Then
                            Aware(J) = True
                        End If
                    Next J

                Case 3 '8 man rotation
                    For I = 1 To 100
                        ' The saves leader takes slot 12 only if his innings are at least three
                        ' times his saves and exceed 0.4938 × SpL, which is 80 when SpL is 162.
                        ' Zero saves makes the Double division infinite, so the ratio test passes.
                        If Pitchers(I) = StartIndex And StartIndex <> 0 Then
                            If IPAll(I) / Saves(I) >= 3 Then
                                If IPAll(I) > 0.49382716049382713 * SpL Then
                                    CreateRo(12) = StartIndex
                                    Exit For
                                End If
                            End If
                        End If
                    Next I
                    ' Otherwise slot 12 goes to the first id, in LHB-offering order, that is not
                    ' already in slots 1 to 11.
                    If CreateRo(12) = 0 Then
                        For I = 1 To 100
                            For J = 1 To 11
                                If Temp3(I) = CreateRo(J) Then
                                    Exit For
                                End If
                            Next J
                            ' J reaches 12 only when the inner loop ends without a match. Slots 6
                            ' to 10 are always 0, so a 0 id always matches and empty entries are
                            ' never chosen.
                            If J = 12 Then
                                CreateRo(12) = Temp3(I)
                                Exit For
                            End If
                        Next I
                    End If

                Case 4 '9th starter
                    For I = 1 To 100
                        ' This applies the same test for slot 13, but it is skipped when the saves
                        ' leader already took slot 12.
                        If Pitchers(I) = StartIndex And StartIndex <> 0 And CreateRo(12) <> StartIndex Then
                            If IPAll(I) > 0.49382716049382713 * SpL Then
                                If IPAll(I) / Saves(I) >= 3 Then
                                    CreateRo(13) = StartIndex
                                    Exit For
                                End If
                            End If
                        End If
                    Next I

                    If CreateRo(13) = 0 Then
                        For I = 1 To 100
                            For J = 1 To 12
                                If Temp3(I) = CreateRo(J) Then
                                    Exit For
                                End If
                            Next J
                            If J = 13 Then
                                CreateRo(13) = Temp3(I)
                                Exit For
                            End If
                        Next I
                    End If

                ' Passes 5 to 10 each put the next unused pitcher, in the current order, into slot
                ' ScoringIndex + 9. That gives slots 14 to 19, each checked against all slots
                ' below it.
                Case 5 'Night Owl
                    For I = 1 To 100
                        For J = 1 To 13
                            If Temp3(I) = CreateRo(J) Then
                                Exit For
                            End If
                        Next J
                        If J = 14 Then
                            CreateRo(14) = Temp3(I)
                            Exit For
                        End If
                    Next I

                Case 6 'Mr. Reliable
                    For I = 1 To 100
                        For J = 1 To 14
                            If Temp3(I) = CreateRo(J) Then
                                Exit For
                            End If
                        Next J
                        If J = 15 Then
                            CreateRo(15) = Temp3(I)
                            Exit For
                        End If
                    Next I

                Case 7 'Setup
                    For I = 1 To 100
                        For J = 1 To 15
                            If Temp3(I) = CreateRo(J) Then
                                Exit For
                            End If
                        Next J
                        If J = 16 Then
                            CreateRo(16) = Temp3(I)
                            Exit For
                        End If
                    Next I

                Case 8 'Setup
                    For I = 1 To 100
                        For J = 1 To 16
                            If Temp3(I) = CreateRo(J) Then
                                Exit For
                            End If
                        Next J
                        If J = 17 Then
                            CreateRo(17) = Temp3(I)
                            Exit For
                        End If
                    Next I
                Case 9 'Middle
                    For I = 1 To 100
                        For J = 1 To 17
                            If Temp3(I) = CreateRo(J) Then
                                Exit For
                            End If
                        Next J
                        If J = 18 Then
                            CreateRo(18) = Temp3(I)
                            Exit For
                        End If
                    Next I
                Case 10 'Middle
                    For I = 1 To 100
                        For J = 1 To 18
                            If Temp3(I) = CreateRo(J) Then
                                Exit For
                            End If
                        Next J
                        If J = 19 Then
                            CreateRo(19) = Temp3(I)
                            Exit For
                        End If
                    Next I
            End Select
        Loop While ScoringIndex < 10

        ' All twenty slots are written, including those whose id is still 0.
        For I = 1 To 20
            XMLElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/ROTATION/PITCHER[" & CStr(I) & "]")
            XMLElement.InnerText = ExtractRetro(CreateRo(I))
        Next

        SaveBBFile(xmlBB, BBFile)
        ShowLineup()

    End Sub

    Private Sub tbBtnDisplayRotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnDisplayRotation.Click
        Dim frm As New frmDisplayRotationStatus
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The progress bar is shown full for the whole single-team run, because CreateRotation blocks
    ''' until it finishes.
    ''' </summary>
    Private Sub AutoCreateRotationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCreateRotationToolStripMenuItem.Click

        Me.Cursor = Cursors.WaitCursor

        ProgressBar1.Maximum = 1
        ProgressBar1.Value = 1

        tbTxtInfo.Text = "Creating"
        CreateRotation()
        tbTxtInfo.Text = "Finished"

        ProgressBar1.Value = 0

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CreateRotationForAllTeamsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateRotationForAllTeamsToolStripMenuItem.Click

        Dim I As Int16
        Dim TeamCurrentRecord2 As Int16

        ' The displayed team is remembered so it can be restored after the batch.
        TeamCurrentRecord2 = TeamCurrentRecord

        ProgressBar1.Maximum = 80
        Me.Cursor = Cursors.WaitCursor

        tbTxtInfo.Text = "Creating"
        For I = 1 To 80
            Application.DoEvents()
            ProgressBar1.Value = I
            ' Blank initials mark an unused team slot, which is skipped.
            If TeamInitials(I) <> "" Then 'which teams exist?
                ' CreateRotation reads TeamCurrentRecord and the Pitchers array, so the index is
                ' switched and ShowTeam is called before each run. Each team's run also saves the
                ' file.
                TeamCurrentRecord = I
                ShowTeam()
                CreateRotation()
            End If
        Next

        ' Restores the team shown before the batch and refreshes its display.
        TeamCurrentRecord = TeamCurrentRecord2
        ShowTeam()
        ShowLineup()
        tbTxtInfo.Text = "Finished"

        ProgressBar1.Value = 0

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tbBtnDisplayPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnDisplayPlayer.Click
        ' A value below 1 means no player is selected, so no dialog opens.
        If PlayerCurrentRecord < 1 Then Exit Sub

        Dim frm As New frmDisplayPlayer
        frm.ShowDialog()

    End Sub

End Class
