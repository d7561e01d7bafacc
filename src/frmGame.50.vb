' Drives the game form's scoreboard and fielding controls and turns each play's scoring text into
' a play type and a play-by-play line. The hold buttons read the pitcher's and batter's hands from
' the league XML in xmlBB, move one fielder through FielderLane and FielderDepth, then redraw
' through UpdateFielders and DisplayRunners. PBPAnnouncer asks PBPTypExtractor for a play type,
' builds text with PBPGenerator, then either queues it through PBPHasher into PBPQ for tmrPBP or
' appends it straight to rtfPBP. PBPTypKey, PBPScoring and PBPInjury must be set before an
' announcement, since the extractor checks the key first and the announcer appends and then clears
' the other two.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Xml

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

#Region "Format Elements for Game Actions"
    'this method shows the stadium pic on the scoreboard
    Private Sub ShowFieldSimple()
        Dim stadiumNode As XmlElement
        Dim picFile As String = ""

        Try
            ' The picture path is FilePath, then the league folder, then its Stadiums subfolder,
            ' with the STADIUM node's picFile attribute appended.
            picFile = FilePath & LeagueName & "\Stadiums\"
            ' XPath positions start at 1, so Home is used directly as the home team's position
            ' among the TEAMDATA nodes.
            stadiumNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(Home) & "]/STADIUM")
            ' With no STADIUM node the current background is left as it was; only a missing file
            ' clears it.
            If Not stadiumNode Is Nothing Then
                picFile = picFile & stadiumNode.GetAttribute("picFile").Trim
                If File.Exists(picFile) = True Then
                    picStadium.WaitOnLoad = True
                    picStadium.BackgroundImage = Image.FromFile(picFile.Replace("\", IO.Path.DirectorySeparatorChar))
                Else
                    picStadium.BackgroundImage = Nothing
                End If
            End If
        Catch excp As Exception
            MsgBox(excp.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Both scoreboard team labels refit their font every time their text changes, so long team
    ''' names stay inside the label.
    ''' </summary>
    Private Sub lblScoreBoardV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblScoreBoardV.TextChanged
        Call ChangeFontSizeToFitLabel2(CType(sender, Label))
    End Sub
    Private Sub lblScoreBoardH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblScoreBoardH.TextChanged
        Call ChangeFontSizeToFitLabel2(CType(sender, Label))
    End Sub

    'sets font to fit size of label
    Private Sub lblDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDate.TextChanged
        Call ChangeFontSizeToFitLabel2(CType(sender, Label))
    End Sub


#End Region

#Region "FIELDING CONTROLS"


    'This code manually adds fielders to holding positions (2nd base)
    Private Sub btnPosHold2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPosHold2.Click
        Dim batHand, pitchHand As String
        Dim batHandValue, pitchHandValue As Short
        Dim hitterNode As XmlElement
        batHand = "" : pitchHand = "" : batHandValue = 0 : pitchHandValue = 0

        ' Tag 0 means no hold is active; turning a hold on needs a runner on second, but turning
        ' it off is allowed even after the runner has left.
        If btnPosHold2.Tag = 0 Then
            If Runners(2) = 0 Then Exit Sub
        End If

        'get pitcher's hand
        If Not Pitcher <= 0 Then
            hitterNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]")
            pitchHand = hitterNode.Attributes("throws").InnerText.Trim
        End If
        'get batter's hand
        If Not Hitter <= 0 Then
            hitterNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]")
            batHand = hitterNode.GetAttribute("bats").Trim

            'get fld pull numbers
            hitterNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT")
            ' The pull value is chosen by the pitcher's throwing hand, so any hand other than "R",
            ' including an empty one, reads LPull.
            If pitchHand = "R" Then
                batHandValue = CShort(Val(hitterNode.GetAttribute("RPull")))
            Else
                batHandValue = CShort(Val(hitterNode.GetAttribute("LPull")))
            End If
        End If


        If btnPosHold2.Tag = 0 Then
            btnPosHold2.Tag = 1
            ' VB's And binds tighter than Or, so this means a left-handed batter, or a switch
            ' hitter facing a right-hander; a switch hitter facing a left-hander moves fielder 4
            ' to lane 9 instead of fielder 6 to lane 7.
            If batHand = "L" Or batHand = "B" And pitchHand = "R" Then
                FielderLane(6) = 7
                FielderDepth(6) = 1
            Else
                FielderLane(4) = 9
                FielderDepth(4) = 1
            End If
            picHold2.Visible = True
        Else
            ' Releasing the hold hands the batter's pull value to ResetFielders for whichever
            ' fielder the same hand test picks now.
            btnPosHold2.Tag = 0
            If batHand = "L" Or batHand = "B" And pitchHand = "R" Then
                Call ResetFielders(6, batHandValue)
            Else
                Call ResetFielders(4, batHandValue)
            End If
            picHold2.Visible = False
        End If
        ' When the visitors have possession the home lineup is in the field, so the home lineup is
        ' passed to UpdateFielders.
        If Possession = lblScoreBoardV.Text Then
            If batHand = "L" Or batHand = "B" And pitchHand = "R" Then
                Call UpdateFielders(6, HLineup)
            Else
                Call UpdateFielders(4, HLineup)
            End If
        Else
            If batHand = "L" Or batHand = "B" And pitchHand = "R" Then
                Call UpdateFielders(6, VLineup)
            Else
                Call UpdateFielders(4, VLineup)
            End If
        End If
        DisplayRunners()
    End Sub
    Private Sub btnPosHold3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPosHold3.Click
        Dim batHand, pitchHand As String
        Dim batHandValue, pitchHandValue As Short
        Dim hitterNode As XmlElement
        batHand = "" : pitchHand = "" : batHandValue = 0 : pitchHandValue = 0

        If btnPosHold3.Tag = 0 Then
            If Runners(3) = 0 Then Exit Sub
        End If

        'get pitcher's hand
        If Not Pitcher <= 0 Then
            hitterNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]")
            pitchHand = hitterNode.Attributes("throws").InnerText.Trim
        End If
        'get batter's hand
        If Not Hitter <= 0 Then
            hitterNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]")
            batHand = hitterNode.GetAttribute("bats").Trim

            'get fld pull numbers
            hitterNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT")
            If pitchHand = "R" Then
                batHandValue = CShort(Val(hitterNode.GetAttribute("RPull")))
            Else
                batHandValue = CShort(Val(hitterNode.GetAttribute("LPull")))
            End If
        End If


        If btnPosHold3.Tag = 0 Then
            'hold the runner at 3rd base
            btnPosHold3.Tag = 1
            ' Fielder 5 moves to lane 1 at depth 1 whatever the hands; here the hand lookups only
            ' supply the pull value used when the hold is released.
            FielderLane(5) = 1
            FielderDepth(5) = 1
            picHold3.Visible = True
        Else
            btnPosHold3.Tag = 0
            ' ResetFielders is called first with 0 and then with the batter's pull value.
            Call ResetFielders(5, 0)
            Call ResetFielders(5, batHandValue)
            picHold3.Visible = False
        End If
        If Possession = lblScoreBoardV.Text Then
            Call UpdateFielders(5, HLineup)
        Else
            Call UpdateFielders(5, VLineup)
        End If

        Call DisplayRunners()
    End Sub
    Private Sub tbBtnDisplayRN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnDisplayRN.Click
        Dim FullPath As String = ""
        Dim q As Short
        Dim msg As String = ""
        q = 0

        ' Up to eleven tries are made: success sets q to -1 to leave the loop, and only the
        ' failure on the eleventh try sets the status message.
        Do
            q = q + 1
            Try
                ' The progress bar shows full while the PDF is opening and is reset to zero once
                ' the loop ends.
                ProgressBar1.Value = ProgressBar1.Maximum
                WebBrowser1.Navigate(Application.StartupPath & "\ResultNumbers.pdf")
                ' The web panel is stretched over the main table and the status strip, then
                ' brought to the front to cover them.
                pnlWeb.Left = 0
                pnlWeb.Top = ToolStrip1.Top
                pnlWeb.Width = tblMain.Width
                pnlWeb.Height = tblMain.Height + StatusStrip1.Height
                pnlWeb.BringToFront()
                ' Both menu items stay disabled until the close-box button enables them again and
                ' sends the panel to the back.
                MenuItem1.Enabled = False
                MenuItem2.Enabled = False
                q = -1
            Catch excp As Exception
                If q > 10 Then tbLblInfo.Text = "Unable to display Result Numbers"
            End Try

        Loop Until q = -1 Or q > 10
        Me.Cursor = Cursors.Default
        ProgressBar1.Value = 0

    End Sub

    Private Sub tbBtnCloseBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnCloseBox.Click
        MenuItem1.Enabled = True
        MenuItem2.Enabled = True

        pnlWeb.SendToBack()
    End Sub


    ''' <summary>
    ''' Val gives 0 for empty or non-numeric combo text, so any blank selection becomes a die value
    ''' of 0 before the manual dice panel is hidden.
    ''' </summary>
    Private Sub btnManualOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManualOK.Click
        d10a = Val(cboManual10a.Text)
        d10b = Val(cboManual10b.Text)

        d20 = Val(cboManual20.Text)
        d6a = Val(cboManual6a.Text)
        d6b = Val(cboManual6b.Text)
        tblManualDice.Visible = False
    End Sub


#End Region

#Region "How to Handle Script"


    Private Function PBPTypExtractor(ByVal pString As String, ByVal pstring2 As String) As String
        Dim i As Short
        Dim sType As String
        sType = ""

        ' A preset PBPTypKey takes priority over the scoring text; steals, running plays,
        ' sacrifices, squeezes and intentional walks come back as the key itself.
        Select Case PBPTypKey
            Case "stolen base", "double steal", "runner 1 steal", "lead runner steal", "steal home"
                Return PBPTypKey
            Case "stolen base + error-1", "stolen base + error-2", "double steal + error-1", "double steal + error-2"
                Return PBPTypKey
            Case "runner 1 steal + error-1", "runner 1 steal + error-2"
                Return PBPTypKey
            Case "running", "sacrifice", "safety squeeze", "squeeze play"
                Return PBPTypKey
            Case "intentional walk"
                Return PBPTypKey
            Case "abort"
                ' An aborted play is reported as a strikeout for result 43, as a walk for result
                ' 44 and as "abort" otherwise.
                Select Case ResultNumber
                    Case 43
                        Return "strikeout"
                    Case 44
                        Return "walk"
                    Case Else
                        Return "abort"
                End Select
        End Select


        ' A key that matches none of the cases above falls through to the text checks here.
        If pString = "" And pstring2 = "" Then
            Return "none"
        End If
        ' The first string is scanned before the second, and the first test that matches wins, so
        ' the order of the checks below decides the type.
        For i = 1 To 2
            If i = 1 Then
                sType = pString
            Else
                sType = pstring2
            End If
            If sType <> "" Then
                ' InStr gives a position, and any non-zero position counts as True; this test and
                ' several below are made on the text as written rather than in upper case.
                If InStr(sType, "SINGLE and e-") Then
                    Return "single and error-1"
                End If
                ' Double plays are tested before "DOUBLE" so they are not taken for doubles. For
                ' example, result 62 is in none of the listed ranges and gives "none".
                If InStr(UCase$(sType), "DOUBLE PLAY") > 0 Then
                    Select Case ResultNumber
                        Case 35, 36
                            Return "lo double play"
                        Case 61, 63 To 66
                            Return "gb double play"
                        Case 67 To 69
                            Return "fb double play"
                        Case Else
                            Return "none"
                    End Select
                End If
                ' Text that holds both "SINGLE" and "DOUBLE" is reported as a single, since this
                ' test comes first.
                If InStr(UCase$(sType), "SINGLE") > 0 Then
                    Return "single"
                End If
                If InStr(UCase$(sType), "DOUBLE") > 0 Then
                    Return "double"
                End If
                If InStr(UCase$(sType), "TRIPLE") > 0 Then
                    Return "triple"
                End If
                If InStr(UCase$(sType), "HOMERUN") > 0 Or InStr(UCase$(sType), "HOME RUN") > 0 Then
                    Return "homerun"
                End If
                ' A strikeout with a pickoff is tested before a plain pickoff, which would
                ' otherwise match first.
                If InStr(sType, "picked off") > 0 And InStr(UCase$(sType), "STRIKEOUT") Then
                    Return "so and pick off"
                End If
                If InStr(sType, "picked off") > 0 Then
                    Return "pick off"
                End If
                If InStr(UCase$(sType), "WILD PITCH") > 0 Then
                    Return "wild pitch"
                End If
                If InStr(UCase$(sType), "PASSED BALL") > 0 Then
                    Return "passed ball"
                End If
                ' The trailing space means only "BALK" followed by a space matches.
                If InStr(UCase$(sType), "BALK ") > 0 Then
                    Return "balk"
                End If
                If InStr(UCase$(sType), "HIT BY PITCH") > 0 Then
                    Return "hit by pitch"
                End If
                If InStr(sType, "putout") > 0 Or InStr(sType, "force") > 0 Or _
                        InStr(sType, "flyout") > 0 Or InStr(sType, "fielder's choice") Or _
                        InStr(sType, "unassisted") > 0 Or InStr(sType, "rundown") > 0 Or InStr(sType, "FC") > 0 Then
                    Select Case ResultNumber
                        ' For results 2 to 9 the fielder decides: a Defender of 6 or less gives a
                        ' groundball, so result 5 with Defender 8 gives a flyball.
                        Case 2 To 9
                            If Defender <= 6 Then Return "groundball"
                            Return "flyball"
                        Case 51 To 56, 61 To 66, 71 To 76
                            Return "groundball"
                        Case 57 To 59, 67 To 69, 77 To 79, 87 To 89, 97 To 99
                            Return "flyball"
                        ' Continue For moves on to the second string and skips the lineout,
                        ' popout, error, walk and strikeout tests for this one.
                        Case 10 To 30, 35 To 50, 60, 70, 80 To 96
                            Continue For
                        Case Else
                            Continue For
                    End Select
                End If


                If InStr(UCase$(sType), "LINEOUT") > 0 Then
                    Select Case ResultNumber
                        Case 81, 83 To 89
                            Return "lineout"
                        Case 82
                            Continue For
                        Case Else
                            Continue For
                    End Select
                End If
                If InStr(UCase$(sType), "POPOUT") > 0 Then
                    Select Case ResultNumber
                        Case 32, 82, 91 To 96
                            Return "popout"
                        Case Else
                            Continue For
                    End Select
                End If
                ' An error is "error-2" when the hitter is the player recorded in Runners(2), and
                ' "error-1" otherwise.
                If InStr(sType, "e-") > 0 Then
                    If Hitter = Runners(2) Then
                        Return "error-2"
                    Else
                        Return "error-1"
                    End If
                End If

                If InStr(sType, "WALK") > 0 Then
                    Return "walk"
                End If
                If InStr(sType, "STRIKEOUT") > 0 Then
                    Return "strikeout"
                End If
            End If

        Next
        ' Reached when neither string matches a rule, or when every match ended with Continue For.
        Return "none"
    End Function


    Private Sub PBPAnnouncer(ByVal pString As String)
        Dim lHomeRun, lCurRnr As Short
        Dim lOutsOnPlay As Short
        Dim PRunner As Short
        Dim nRnr As Short
        Dim HitType As String
        lHomeRun = 0
        lCurRnr = 0
        nRnr = 0

        lOutsOnPlay = 0
        PRunner = 0
        ' The type comes from the scoring label together with the text passed in, so lblScoring
        ' must be filled before this call.
        HitType = PBPTypExtractor(lblScoring.Text.Trim, pString)

        ' Output happens in interactive play, and in AutoPlay or RunSched only when
        ' UseAutoPlayGraphics is 1.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            Dim PBPType As String = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim
            ' The play-type key appears in the status strip only for the two registration codes
            ' named here; for any other code that label is hidden.
            If PBPType = "MASTER10" OrElse PBPType = "TESTER10" Then
                tsLblPBPTypKey.Text = HitType
            Else
                tsLblPBPTypKey.Visible = False
            End If
            ' Text is queued for the timer when the delay setting for this kind of game is
            ' positive, and always in interactive play; otherwise it is written at once.
            If (TypeOfGame = "EXHIBITION" And Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText.Trim) > 0) _
            Or (TypeOfGame = "SCHEDULE" And Val(xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText.Trim) > 0) _
            Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
                If Possession = lblScoreBoardV.Text.Trim Then
                    ' The next batting slot wraps from 9 back to 1; for example, BatterV 9 gives
                    ' slot 1.
                    lOutsOnPlay = BatterV + 1
                    If lOutsOnPlay > 9 Then lOutsOnPlay = 1
                    PRunner = VLineup(lOutsOnPlay)
                Else
                    lOutsOnPlay = BatterH + 1
                    If lOutsOnPlay > 9 Then lOutsOnPlay = 1
                    PRunner = HLineup(lOutsOnPlay)
                End If

                PlayByPlay = PBPGenerator(pString, HitType, CStr(ResultNumber))
                ' Scoring and injury text is added only when it is not empty and not already in
                ' the generated text, and a newline is added if the text has none.
                If InStr(PlayByPlay, PBPScoring) < 1 And PBPScoring <> "" Then PlayByPlay = PlayByPlay & PBPScoring
                If InStr(PlayByPlay, PBPInjury) < 1 And PBPInjury <> "" Then PlayByPlay = PlayByPlay & PBPInjury
                If InStr(PlayByPlay, vbNewLine) < 1 And Len(PlayByPlay) > 0 Then PlayByPlay = PlayByPlay & vbNewLine

                ' PBPHasher places the text into the PBPQ queue, and tmrPBP is started so that the
                ' queue gets drained.
                Call PBPHasher(PlayByPlay, PBPQ)

                If Not tmrPBP.Enabled Then tmrPBP.Enabled = True

                ' The shared text fields are cleared here so their contents cannot carry over into
                ' the next play.
                PlayByPlay = "" : PBPRunning = "" : PBPScoring = "" : PBPInjury = ""
                lblScoring.Text = ""

                'probably wont occur much and is working in conjunction with AutoPlayTimer interval as well
                If PBPQ.Count > 40 Then
                    tmrPBP.Interval = numPBP.Value * 100 \ 4 + 1
                ElseIf PBPQ.Count > 20 Then
                    tmrPBP.Interval = numPBP.Value * 100 \ 2 + 1
                Else
                    tmrPBP.Interval = numPBP.Value * 100 + 1
                End If
            Else
                'put pbp out at real time
                'pbp for screen
                PlayByPlay = PBPGenerator(pString, HitType, CStr(ResultNumber))
                If InStr(PlayByPlay, PBPScoring) < 1 And PBPScoring <> "" Then PlayByPlay = PlayByPlay & PBPScoring
                If InStr(PlayByPlay, PBPInjury) < 1 And PBPInjury <> "" Then PlayByPlay = PlayByPlay & PBPInjury
                If InStr(PlayByPlay, vbNewLine) < 1 And Len(PlayByPlay) > 0 Then PlayByPlay = PlayByPlay & vbNewLine
                ' Immediate output appends to the box and moves the caret to the end, so the
                ' newest line scrolls into view.
                rtfPBP.Text = rtfPBP.Text & PlayByPlay
                rtfPBP.SelectionStart = Len(rtfPBP.Text)
                rtfPBP.ScrollToCaret()
                PlayByPlay = "" : PBPRunning = "" : PBPScoring = "" : PBPInjury = ""
            End If

            ' When CBS is 4 and the play was a non-batted-ball event (pickoff, wild pitch, balk,
            ' passed ball, steal or abort), the first four runner slots are saved to RunnersOld
            ' and the situation fields are reset.
            If CBS = 4 And (HitType = "pick off" Or HitType = "wild pitch" Or _
            HitType = "balk" Or HitType = "passed ball" Or _
            HitType = "stolen base" Or HitType = "caught stealing" Or HitType = "double steal" Or HitType = "runner 1 steal" Or HitType = "steal home" _
            Or HitType = "stolen base + error-1" Or HitType = "stolen base + error-2" Or HitType = "lead runner steal" _
            Or HitType = "double steal + error-1" Or HitType = "double steal + error-2" Or HitType = "runner 1 steal + error-1" _
            Or HitType = "runner 1 steal + error-2" Or HitType = "abort") Then
                Array.Copy(Runners, RunnersOld, 4)
                PBPSpecialFC = "NA"
                PBPSpecialSBSac = "NA"
                PBPTypKey = ""
                PBPRunner1Sit = "NA"
                PBPRunner2Sit = "NA"
                PBPRunner3Sit = "NA"
                PBPInjury = ""
            End If
        End If


    End Sub
    Public Sub PBPAnnounceQuick(ByVal PBPQuick As String)
        Dim f As Integer = rtfPBP.TextLength + 1
        Dim HitType As String = ""
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) _
                                    Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            ' The quick text is written under the same mode test as PBPAnnouncer, with a newline
            ' added and the box scrolled to the end.
            HitType = PBPTypExtractor(lblScoring.Text.Trim, PBP)
            rtfPBP.Text = rtfPBP.Text & PBPQuick & vbNewLine
            rtfPBP.SelectionStart = Len(rtfPBP.Text)
            rtfPBP.ScrollToCaret()
        End If

        ' The scoreboard is refreshed on every call, even when the mode test stopped any text from
        ' being written.
        Call Scoreboard()


    End Sub


#End Region
End Class
