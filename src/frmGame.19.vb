' Game-form logic that rolls the five dice (two d10s numbered 0–9, a d20 and two d6s), loads coach
' rolls, fills defensive and offensive lineups, and turns offensive strategy choices into pitch
' and play settings. RollDiceZ takes values from a manual-entry dialog or GenRandomInt, lets the
' programmer panel override the d20, then stores and shows them. Manual strategy picks go through
' lstOStrategy_DoubleClick and automatic ones through AutoOStrategy after CoachOPlay; both write
' the shared fields OPlay, OPitch, PBPTypKey and CBS. CoachORun compares RunOdds against a
' threshold from the team's coach proficiency to decide whether runners are sent.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Sub RollDiceZ(ByVal showD10a As Boolean, ByVal showD10b As Boolean, ByVal showD20 As Boolean, ByVal showD6a As Boolean, ByVal showD6b As Boolean, ByVal KeepForStats As Boolean)
        Dim sNote As String = ""
        ' Manual entry is used only when the user setting reads 1 and at least one die is to be
        ' shown; otherwise every die is rolled at random even if none is displayed.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText.Trim) = 1 And (showD10a = True Or showD10b = True Or showD20 = True Or showD6a = True Or showD6b = True) Then
            frmManualDice.showd10a = showD10a
            frmManualDice.showd10b = showD10b
            frmManualDice.showd20 = showD20
            frmManualDice.showd6a = showD6a
            frmManualDice.showd6b = showD6b
            ' The dialog is shown again while the returned note contains "-". A result other than
            ' OK leaves sNote unchanged, so a first cancel (sNote still "") ends the loop and the
            ' dice keep their previous values.
            Do
                Select Case frmManualDice.ShowDialog()
                    Case Windows.Forms.DialogResult.OK
                        sNote = frmManualDice.Note
                        If InStr(sNote, "-") < 1 Then
                            ' Fields 0 to 4 of the note are read in the order d10a, d10b, d20,
                            ' d6a, d6b.
                            d10aZ = TildaParser(sNote, 4, 0)
                            d10bZ = TildaParser(sNote, 4, 1)
                            d20Z = TildaParser(sNote, 4, 2)
                            d6aZ = TildaParser(sNote, 4, 3)
                            d6bZ = TildaParser(sNote, 4, 4)
                        End If
                End Select
            Loop While InStr(sNote, "-") >= 1
        Else
            ' Ranges match the die faces: d20 1–20, each d10 0–9, each d6 1–6.
            d20Z = GenRandomInt(1, 20)
            d10aZ = GenRandomInt(0, 9)
            d10bZ = GenRandomInt(0, 9)
            d6aZ = GenRandomInt(1, 6)
            d6bZ = GenRandomInt(1, 6)
        End If
        d20Z = d20Z
        ' A non-blank entry in the visible programmer panel forces the d20 result; Val turns text
        ' such as "abc" into 0, which matches no d20 image case below.
        If grpProgrammer.Visible = True Then
            If txtProgrammerD20z.Text.Trim <> "" Then
                d20Z = Val(txtProgrammerD20z.Text.Trim)
            End If
        End If

        ' And binds tighter than Or, so this block always runs in interactive modes and in
        ' AutoPlay or RunSched only when UseAutoPlayGraphics is 1. Stats saving sits inside it, so
        ' nothing is stored to dZRoll when graphics are skipped.
        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
            picD10aZ.Visible = showD10a
            picD10bZ.Visible = showD10b
            picD20Z.Visible = showD20
            picD6aZ.Visible = showD6a
            picD6bZ.Visible = showD6b

            If KeepForStats = True Then
                ' Slots 1–5 of dZRoll hold d10a, d10b, d20, d6a, d6b; slot 0 is not written.
                dZRoll(1) = d10aZ
                dZRoll(2) = d10bZ
                dZRoll(3) = d20Z
                dZRoll(4) = d6aZ
                dZRoll(5) = d6bZ
            End If

            ' The current images are captured before replacement so they can be disposed
            ' afterwards. Image.FromFile keeps its file open until the image is disposed, so each
            ' roll would otherwise hold more handles.
            Dim oldD10aZ As Image = picD10aZ.Image
            Dim oldD10bZ As Image = picD10bZ.Image
            Dim oldD20Z As Image = picD20Z.Image
            Dim oldD6aZ As Image = picD6aZ.Image
            Dim oldD6bZ As Image = picD6bZ.Image

            ToolTip1.SetToolTip(picD10aZ, d10aZ.ToString)

            ' Each case builds a path under StartupPath\Pics\Dice; the Replace acts only on the
            ' literal, turning its backslashes into the platform separator. A value outside 0–9
            ' matches no case and the previous image stays.
            Select Case d10aZ
                Case 0
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-0.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 1
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-6.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 7
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-7.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 8
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-8.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 9
                    picD10aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10grn-9.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select

            ToolTip1.SetToolTip(picD10bZ, d10bZ.ToString)

            Select Case d10bZ
                Case 0
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-0.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 1
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-6.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 7
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-7.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 8
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-8.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 9
                    picD10bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d10wht-9.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select

            ToolTip1.SetToolTip(picD20Z, d20Z.ToString)

            ' d20 image names use two-digit numbers, so 7 loads d20blk-07.png.
            Select Case d20Z
                Case 1
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-01.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-02.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-03.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-04.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-05.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-06.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 7
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-07.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 8
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-08.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 9
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-09.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 10
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-10.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 11
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-11.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 12
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-12.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 13
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-13.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 14
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-14.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 15
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-15.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 16
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-16.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 17
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-17.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 18
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-18.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 19
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-19.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 20
                    picD20Z.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d20blk-20.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select

            ToolTip1.SetToolTip(picD6aZ, d6aZ.ToString)

            ' Both d6 dice share the same image set.
            Select Case d6aZ
                Case 1
                    picD6aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD6aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD6aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD6aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD6aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD6aZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w6.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select

            ToolTip1.SetToolTip(picD6bZ, d6bZ.ToString)

            Select Case d6bZ
                Case 1
                    picD6bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w1.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 2
                    picD6bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w2.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 3
                    picD6bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w3.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 4
                    picD6bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w4.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 5
                    picD6bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w5.png".Replace("\", IO.Path.DirectorySeparatorChar))
                Case 6
                    picD6bZ.Image = Image.FromFile(Application.StartupPath & "\Pics\Dice\d6w6.png".Replace("\", IO.Path.DirectorySeparatorChar))
            End Select
            ' Disposal happens only when the picture box now holds a different image, so an image
            ' still on screen is never disposed.
            If oldD10aZ IsNot Nothing AndAlso oldD10aZ IsNot picD10aZ.Image Then oldD10aZ.Dispose()
            If oldD10bZ IsNot Nothing AndAlso oldD10bZ IsNot picD10bZ.Image Then oldD10bZ.Dispose()
            If oldD20Z IsNot Nothing AndAlso oldD20Z IsNot picD20Z.Image Then oldD20Z.Dispose()
            If oldD6aZ IsNot Nothing AndAlso oldD6aZ IsNot picD6aZ.Image Then oldD6aZ.Dispose()
            If oldD6bZ IsNot Nothing AndAlso oldD6bZ IsNot picD6bZ.Image Then oldD6bZ.Dispose()

        End If
        d20Z = d20Z
    End Sub
    ''' <summary>
    ''' Rolls the same five ranges as the automatic path and returns them through the ByRef
    ''' arguments, without the manual dialog, the programmer override, stats storage or any display
    ''' change.
    ''' </summary>
    Sub RollDiceZHidden(ByRef d10aH As Short, ByRef d10bH As Short, ByRef d20H As Short, ByRef d6aH As Short, ByRef d6bH As Short)
        d20H = GenRandomInt(1, 20)
        d10aH = GenRandomInt(0, 9)
        d10bH = GenRandomInt(0, 9)
        d6aH = GenRandomInt(1, 6)
        d6bH = GenRandomInt(1, 6)
    End Sub
    ''' <summary>
    ''' Builds an x-digit number from three random digits: x = 2 with digits 4 and 7 gives 47, x = 3
    ''' with 4, 7, 1 gives 471. Any other x matches no case and returns 0.
    ''' </summary>
    Private Function RollDiceCoach(ByVal x As Short) As Short
        Dim mya As Short = GenRandomInt(0, 9)
        Dim myb As Short = GenRandomInt(0, 9)
        Dim myc As Short = GenRandomInt(0, 9)
        Select Case x
            Case 1
                RollDiceCoach = mya
            Case 2
                RollDiceCoach = (mya * 10) + myb
            Case 3
                RollDiceCoach = (mya * 100) + (myb * 10) + myc
        End Select
    End Function
    ''' <summary>
    ''' y(1) to y(10) hold player numbers and y(11) to y(20) the position of each of those players,
    ''' ten apart. For each position 1–9 the first player whose position matches is used; if y(13) =
    ''' 2 then DefenseNumber(2) = y(3). A position with no match keeps its previous entry. Slot 10
    ''' is always labeled Ballpark.
    ''' </summary>
    Sub InitializeDefense(ByVal ParamArray y() As Short)
        Dim x, c As Short
        For x = 1 To 9
            For c = 11 To 20
                If y(c) = x Then
                    Dim tempsn As Short = y(c - 10)
                    DefenseName(x) = ExtractLastName(tempsn)
                    DefenseNumber(x) = y(c - 10)
                    Exit For
                End If
            Next c
        Next x
        DefenseName(10) = "Ballpark"
    End Sub
    ''' <summary>
    ''' y(1) to y(9) are read in batting order into OffenseName and OffenseNumber; y(0) is not read.
    ''' </summary>
    Sub InitializeOffense(ByVal ParamArray y() As Short)
        Dim x As Short
        For x = 1 To 9
            Dim tempsn As Short = y(x)
            OffenseName(x) = ExtractLastName(tempsn)
            OffenseNumber(x) = y(x)
        Next x
    End Sub

    ''' <summary>
    ''' Each visitor label's Tag holds its lineup slot, read late-bound from sender.
    ''' PlayerCurrentRecord and LastClicked are set before PerformClick, so the display button's
    ''' handler runs with them already in place.
    ''' </summary>
    Private Sub lblPlatoon1V_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPitcherV.DoubleClick, lblPlatoon1V.DoubleClick, lblPlatoon2V.DoubleClick, lblPlatoon3V.DoubleClick, lblPlatoon4V.DoubleClick, lblPlatoon5V.DoubleClick, lblPlatoon6V.DoubleClick, lblPlatoon7V.DoubleClick, lblPlatoon8V.DoubleClick, lblPlatoon9V.DoubleClick
        Dim temppos As Short = Val(sender.tag)
        PlayerCurrentRecord = VLineup(temppos)
        LastClicked = sender.Name
        btnDisplayPlayer.PerformClick()
    End Sub
    ''' <summary>
    ''' Same as the visitor handler, but the slot is looked up in HLineup.
    ''' </summary>
    Private Sub lblPlatoon1H_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPlatoon1H.DoubleClick, lblPlatoon2H.DoubleClick, lblPlatoon3H.DoubleClick, lblPlatoon4H.DoubleClick, lblPlatoon5H.DoubleClick, lblPlatoon6H.DoubleClick, lblPlatoon7H.DoubleClick, lblPlatoon8H.DoubleClick, lblPlatoon9H.DoubleClick, lblPitcherH.DoubleClick
        Dim temppos As Short = Val(sender.tag)
        PlayerCurrentRecord = HLineup(temppos)
        LastClicked = sender.Name
        btnDisplayPlayer.PerformClick()
    End Sub
    Private Sub lstOStrategy_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOStrategy.DoubleClick
        ' CBS starts at 6 and only Cancel resets it to 2. PBPTypKey is reset to "NA" so only the
        ' sacrifice and squeeze choices leave a play-by-play key.
        CBS = 6
        OPlay = lstOStrategy.SelectedItem
        PBPTypKey = "NA"
        Select Case OPlay
            Case "Fast Ball"
                OPitch = "F"
            Case "Breaking Ball"
                OPitch = "B"
            Case "Random Pitch"
                OPitch = PitchSelector("O")
            ' Steal runs at once except in HELPER and NORMAL modes; StealHome and HitAndRun below
            ' are skipped only in HELPER mode.
            Case "Lead Runner Steal", "Double Steal", "Runner on 1st Steal"
                StealCall = True
                If ProgramType <> "HELPER" And ProgramType <> "NORMAL" Then
                    Steal()
                End If
            Case "Steal Home"
                StealCall = True
                If ProgramType <> "HELPER" Then
                    StealHome()
                End If
            Case "Hit & Run"
                If ProgramType <> "HELPER" Then
                    HitAndRun()
                End If
            ' Send Runners changes nothing here beyond the defaults set above.
            Case "Send Runners"
            Case "Sacrifice"
                PBPTypKey = "sacrifice"
            Case "Squeeze Play"
                PBPTypKey = "squeeze play"
            Case "Safety Squeeze"
                PBPTypKey = "safety squeeze"
            ' Contact play items carry a pitch type, so they set OPitch and shorten OPlay to just
            ' "Contact Play ON" or "Contact Play OFF".
            Case "Contact Play ON Fast Ball"
                OPitch = "F"
                OPlay = "Contact Play ON"
            Case "Contact Play OFF Fast Ball"
                OPitch = "F"
                OPlay = "Contact Play OFF"
            Case "Contact Play ON Breaking Ball"
                OPitch = "B"
                OPlay = "Contact Play ON"
            Case "Contact Play OFF Breaking Ball"
                OPitch = "B"
                OPlay = "Contact Play OFF"
            Case "Cancel"
                CancelOchoice = True
                CBS = 2
        End Select
        ' In HELPER and NORMAL modes the command buttons are refreshed after every choice, Cancel
        ' included.
        If ProgramType = "HELPER" Or ProgramType = "NORMAL" Then
            CommandButtonsHelper()
        End If
    End Sub
    ''' <summary>
    ''' OPlay is read right after CoachOPlay runs, so the choice comes from the value that call
    ''' leaves there. Unlike the manual handler, PBPTypKey is not reset to "NA" here, and steal
    ''' choices do not call Steal.
    ''' </summary>
    Private Sub AutoOStrategy()
        Dim StealCall As Boolean
        CBS = 6
        CoachOPlay()
        ' This local StealCall hides any member of the same name, so its value stays inside this
        ' method.
        StealCall = If(OPlay = "Lead Runner Steal" Or OPlay = "Double Steal" Or OPlay = "Runner on 1st Steal", True, False)
        Select Case OPlay
            Case "Fast Ball"
                OPitch = "F"
            Case "Breaking Ball"
                OPitch = "B"
            Case "Random Pitch"
                OPitch = PitchSelector("O")
            Case "Lead Runner Steal", "Double Steal", "Runner on 1st Steal"
                CBS = CBS
            Case "Steal Home"
                StealHome()
            Case "Hit & Run"
                HitAndRun()
            ' Here Send Runners also picks a random pitch, unlike the manual handler.
            Case "Send Runners"
                OPitch = PitchSelector("O")
            Case "Sacrifice"
                PBPTypKey = "sacrifice"
            Case "Squeeze Play"
                PBPTypKey = "squeeze play"
            Case "Safety Squeeze"
                PBPTypKey = "safety squeeze"
            Case "Contact Play ON Fast Ball"
                OPitch = "F"
                OPlay = "Contact Play ON"
            Case "Contact Play OFF Fast Ball"
                OPitch = "F"
                OPlay = "Contact Play OFF"
            Case "Contact Play ON Breaking Ball"
                OPitch = "B"
                OPlay = "Contact Play ON"
            Case "Contact Play OFF Breaking Ball"
                OPitch = "B"
                OPlay = "Contact Play OFF"
            Case "Cancel"
                CancelOchoice = True
                CBS = 2
        End Select
    End Sub
    ''' <summary>
    ''' Decides whether to send the runners selected by x, the same value RunOdds receives and
    ''' SendRunner123 stores.
    ''' </summary>
    Private Sub CoachORun(ByVal x As Short)
        Dim showRR As String = ""
        Dim TeamPor As String = ""
        Dim tmppor As String = ""
        Dim TeamNum As Short
        Dim TeamOR As Short
        Dim showSitRunners As String = SituationRunners(Runners)
        Dim tempbool As Boolean = False
        Dim OLine(20) As Short
        ' Arrays are reference types, so OLine becomes the chosen lineup array itself and the
        ' 21-element array declared above is dropped.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            OLine = HLineup
        Else
            OLine = VLineup
        End If
        Dim oside, i As Integer
        Dim visscore, homescore As Short
        ' Sums innings 1–50 of the score table; row 1 adds to homescore and row 2 to visscore.
        For oside = 1 To 2
            For i = 1 To 50
                If oside = 1 Then
                    homescore += Score(oside, i)
                Else
                    visscore += Score(oside, i)
                End If
            Next i
        Next oside
        ' Possession is not trimmed in this comparison, unlike the lineup test above. TeamNum
        ' selects the team entry and showRR ("V" or "H") is passed to both situation functions.
        If Possession = lblScoreBoardV.Text.Trim Then
            TeamNum = Visitor
            showRR = "V"
        Else
            TeamNum = Home
            showRR = "H"
        End If
        Dim SitScore2 As Short = SituationScore2(showRR, homescore, visscore)

        ' XPath positions are 1-based, so TeamNum 1 reads the first TEAMDATA entry.
        TeamPor = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(TeamNum) & "]/COACH/RUN/PROFICIENCY").InnerText.Trim
        ' SituationScore picks which tilde-separated field of the proficiency text to use; Val
        ' turns a blank or non-numeric field into 0.
        TeamOR = Val(TildaParser(TeamPor, 0, SituationScore(showRR, homescore, visscore)))
        ' A threshold of 0 falls back to 14 minus SitScore2; SitScore2 = 3 gives a threshold of
        ' 11.
        If TeamOR = 0 Then
            TeamOR = 14 - SitScore2
        End If
        ' Runners are sent when RunOdds reaches the threshold; SendRunner123 is set before
        ' AdvanceRunner is called.
        If RunOdds(x, OLine) >= TeamOR Then 'Run
            OPlay2 = "Advance Runners"
            SendRunner123 = x
            AdvanceRunner()
        Else
            OPlay2 = "Hold Runners" 'Hold
        End If
    End Sub

End Class
