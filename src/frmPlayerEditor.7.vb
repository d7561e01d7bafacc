' Fills the player editor's fielding and survey panels from the league XML held in xmlBB (or
' xmlBBImport), and prepares the form when it loads. Each stat record is the inner text of a node,
' and TildaParser pulls numbered fields out of it; these are shown as they are, rounded, or
' combined into derived figures such as range and graded survey averages. ShowStatsFielder and
' ShowSurveysTango read the player chosen by PlayerCurrentRecord or by an index passed in, and
' overwrite text boxes and colors on each call. The Load handler reads notes and simulation
' modifiers into the form and the shared MasterModifiers array, hides the main panels while the
' first player is drawn, and removes several tabs unless the registration code matches.
Partial Public Class frmPlayerEditor
    Inherits Form

    ''' <summary>
    ''' Shows fielding statistics for one position of the current player, where pos picks the Nth
    ''' FIELD/STATS node (1 = P through 9 = RF, per the Select below). A pos below 1 returns before
    ''' any XPath runs. Boxes that only some positions use are first cleared or set to "0", so
    ''' values from a previously shown position don't linger, and the Select then fills in the ones
    ''' for this position.
    ''' </summary>
    Public Sub ShowStatsFielder(pos As Int16)
        If pos < 1 Then Exit Sub
        Dim xPlayer As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]")
        Dim xFldr As Xml.XmlElement
        ' HIT/STATSLg supplies league comparison values and is read only at the end, for the
        ' league range figure.
        Dim xFldrHit As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/HIT/STATSLg")
        ' XPath positions are 1-based, so pos maps directly onto the Nth STATS child.
        xFldr = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/FIELD/STATS[" & pos & "]")
        'Fielding STATS
        txtPkO.Clear()
        txtFieldingWP.Clear()
        txtFieldingBK.Clear()
        ' Each box takes one numbered field of the same stat string. Fields 11 and 12 mean
        ' different things by position, so they are read only inside the Select.
        txtFieldingGames.Text = TildaParser(xFldr.InnerText.Trim(), 0, 1)
        txtFieldingInnings.Text = TildaParser(xFldr.InnerText.Trim(), 0, 3)
        txtFieldingPO.Text = TildaParser(xFldr.InnerText.Trim(), 0, 4)
        txtFieldingA.Text = TildaParser(xFldr.InnerText.Trim(), 0, 5)
        txtFieldingE.Text = TildaParser(xFldr.InnerText.Trim(), 0, 6)
        txtFieldingDP.Text = TildaParser(xFldr.InnerText.Trim(), 0, 7)
        txtFieldingPB.Text = TildaParser(xFldr.InnerText.Trim(), 0, 8)
        txtCSB.Text = TildaParser(xFldr.InnerText.Trim(), 0, 9)
        txtCCS.Text = TildaParser(xFldr.InnerText.Trim(), 0, 10)
        ' These are defaults for position-specific figures, and only the matching Case replaces
        ' them. For example, a shortstop shows 0 for catcher ERA and for the outfield throw
        ' figures.
        txtPkO.Text = "0"
        txtCERA.Text = "0"
        txtFXBT.Text = "0"
        txtFXBTopp.Text = "0"
        txtWPPBOpp.Text = "0"
        txtFanGraphFSR.Text = TildaParser(xFldr.InnerText.Trim(), 0, 14)
        txtFanGraphRPP.Text = TildaParser(xFldr.InnerText.Trim(), 0, 15)
        txtFanGraphUZR.Text = TildaParser(xFldr.InnerText.Trim(), 0, 17)
        txtFanGraphARM.Text = TildaParser(xFldr.InnerText.Trim(), 0, 16)
        txtFanGraphDPR.Text = TildaParser(xFldr.InnerText.Trim(), 0, 18)
        txtFanGraphTZL.Text = TildaParser(xFldr.InnerText.Trim(), 0, 19)
        Select Case pos
            Case Is = 1 'Pitcher
                ' For pitchers, WP and BK come from fields 13 and 14 of the pitching stats versus
                ' left-handed batters rather than from the fielding string, while pickoffs use
                ' fielding field 11.
                txtFieldingWP.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/STATSvsLHB").InnerText.Trim(), 0, 13)
                txtFieldingBK.Text = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerCurrentRecord & "]/PITCH/STATSvsLHB").InnerText.Trim(), 0, 14)
                txtPkO.Text = TildaParser(xFldr.InnerText.Trim(), 0, 11)
                cboPosition.Text = "P"
                ' Only the button for the shown position is enabled; this method never disables
                ' the others.
                btnFieldingP.Enabled = True
            Case Is = 2 'Catcher
                ' Catchers read fields 11 and 12 of the fielding string as blocks and wild
                ' pitches, take cERA from an attribute of the STATS node rather than the field
                ' list, and read fields 39 and 40 for pickoffs and the opponent WP/PB box.
                txtFieldingCatcherBlocks.Text = TildaParser(xFldr.InnerText.Trim(), 0, 11)
                txtFieldingWP.Text = TildaParser(xFldr.InnerText.Trim(), 0, 12)
                txtCERA.Text = xFldr.Attributes("cERA").InnerText.Trim
                txtWPPBOpp.Text = TildaParser(xFldr.InnerText.Trim(), 0, 40)
                txtPkO.Text = TildaParser(xFldr.InnerText.Trim(), 0, 39)
                cboPosition.Text = "C"
                btnFieldingC.Enabled = True
            Case Is = 3
                cboPosition.Text = "1B"
                btnFielding1B.Enabled = True
            Case Is = 4
                cboPosition.Text = "2B"
                btnFielding2B.Enabled = True
            Case Is = 5
                cboPosition.Text = "3B"
                btnFielding3B.Enabled = True
            Case Is = 6
                cboPosition.Text = "SS"
                btnFieldingSS.Enabled = True
            Case Is = 7
                cboPosition.Text = "LF"
                ' Outfielders read field 11 into the opponent box and field 12 into FXBT, and LF,
                ' CF and RF all read the same pair.
                txtFXBTopp.Text = TildaParser(xFldr.InnerText.Trim(), 0, 11)
                txtFXBT.Text = TildaParser(xFldr.InnerText.Trim(), 0, 12) 'Tango FXBT
                btnFieldingLF.Enabled = True
            Case Is = 8
                cboPosition.Text = "CF"
                txtFXBTopp.Text = TildaParser(xFldr.InnerText.Trim(), 0, 11)
                txtFXBT.Text = TildaParser(xFldr.InnerText.Trim(), 0, 12) 'Tango FXBT
                btnFieldingCF.Enabled = True
            Case Is = 9
                cboPosition.Text = "RF"
                txtFXBTopp.Text = TildaParser(xFldr.InnerText.Trim(), 0, 11)
                txtFXBT.Text = TildaParser(xFldr.InnerText.Trim(), 0, 12) 'Tango FXBT
                btnFieldingRF.Enabled = True
        End Select
        ' Int(x + 0.5) rounds a non-negative value to the nearest whole number, so a field 34 of
        ' 41.6 shows 42.
        txtFielded.Text = Int(TildaParser(xFldr.InnerText.Trim(), 0, 34) + 0.5)
        txtFieldedBallsHit.Text = TildaParser(xFldr.InnerText.Trim(), 0, 35)
        txtFieldedHits.Text = TildaParser(xFldr.InnerText.Trim(), 0, 36)
        ' Range is built in the text box in steps: (field 34 − field 36) × 27 ÷ field 35, then
        ' formatted to two places. For example, 120 fielded, 30 hits and 900 balls hit give 90 ×
        ' 27 / 900 = 2.70.
        txtRange.Text = Val(TildaParser(xFldr.InnerText.Trim(), 0, 34)) - Val(TildaParser(xFldr.InnerText.Trim(), 0, 36))
        txtRange.Text = Val(txtRange.Text) * 27
        txtRange.Text = Val(txtRange.Text) / Val(TildaParser(xFldr.InnerText.Trim(), 0, 35))
        txtRange.Text = Format(Val(txtRange.Text), "0.00")
        ' League range is read from the STATSLg string at field 30 + pos, so a shortstop (6) uses
        ' field 36.
        txtLgRange.Text = Format(Val(TildaParser(xFldrHit.InnerText.Trim(), 0, 30 + pos)), "0.00")

        ' Catchers replace the computed range with field 3 ÷ (field 8 × 5 + field 12) ÷ 9. For
        ' example, 900, 10 and 30 give 900 / 80 / 9 = 1.25.
        If pos = 2 Then 'C
            txtRange.Text = Format(Val(TildaParser(xFldr.InnerText.Trim(), 0, 3)) / Val(TildaParser(xFldr.InnerText.Trim(), 0, 8) * 5 + Val(TildaParser(xFldr.InnerText.Trim(), 0, 12))) / 9, "0.00")
        End If
    End Sub
    ''' <summary>
    ''' Shows survey ratings for the player at index p. They come from the import document when the
    ''' import box is ticked and from the main document otherwise. Fields 41–50 of HIT/STATSvsLHP
    ''' give the ratings, which are combined into overall range and arm values, each suffixed with a
    ''' band in parentheses. Fields 43–50 of HIT/STATSvsRHP drive the position-grade highlighting.
    ''' </summary>
    Private Sub ShowSurveysTango(p As Short)
        Dim xTangoHit As Xml.XmlElement
        Dim xTangoHitRHP As Xml.XmlElement
        If chkTangoShowImport.Checked = True Then
            ' An import record of 0 means no import player is selected, so nothing is shown and
            ' every box keeps its previous value.
            If ImportPlayerCurrentRecord = 0 Then
                Exit Sub
            End If
            Try
                ' The import file name is refreshed from ImportFileList only when one is already
                ' set. A failed lookup is reported and ends the method before any node is read.
                If ImportBBFile <> "" Then ImportBBFile = ImportFileList(ImportFileCurrent)
            Catch ex As Exception
                MsgBox("Error occurred opening import file " & ImportBBFile)
                Exit Sub
            End Try
            GroupBox4.Text = "Tango " & xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("last").InnerText.Trim & " " & lblImportSeason.Text
            xTangoHit = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
            xTangoHitRHP = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
        Else
            GroupBox4.Text = "Tango " & ExtractLastName(PlayerCurrentRecord) & " " & txtSeason.Text
            xTangoHit = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
            xTangoHitRHP = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
        End If
        chkTangoShowImport.Text = "Show Import Season " & lblImportSeason.Text
        ' Field 41 holds a position number that decides, further down, which ratings are averaged
        ' into overall range.
        txtTangoPos.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 41)
        txtTangoInstincts.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 43)
        txtTangoFirstStep.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 44)
        txtTangoSpeed.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 45)
        txtTangoHands.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 46)
        txtTangoRelease.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 47)
        txtTangoStrength.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 48)
        txtTangoAccuracy.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 49)
        ' Run reads field 45, the same field as Speed, but is graded on its own scale further
        ' down.
        txtTangoRun.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 45)
        txtTangoBallots.Text = TildaParser(xTangoHit.InnerText.Trim(), 0, 50)

        ' Position 0 or 1 gets a range of 0. Position 2 averages fields 43 and 46; 3 adds field
        ' 44; 4–6 average all of fields 43–49; 7–9 average fields 43–46. Any other value leaves
        ' the box as it was. For example, q41 = 3 with 50, 60 and 40 gives Int(150 / 3 + 0.5) =
        ' 50.
        Dim q41 As Double = Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 41))
        If q41 = 0 Or q41 = 1 Then
            txtTangoOverallRange.Text = 0
        ElseIf q41 = 2 Then
            txtTangoOverallRange.Text = Int((Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 43)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 46))) / 2 + 0.5)
        ElseIf q41 = 3 Then
            txtTangoOverallRange.Text = Int((Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 43)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 44)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 46))) / 3 + 0.5)
        ElseIf q41 = 4 Or q41 = 5 Or q41 = 6 Then
            txtTangoOverallRange.Text = Int((Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 43)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 44)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 45)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 46)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 47)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 48)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 49))) / 7 + 0.5)
        ElseIf q41 = 7 Or q41 = 8 Or q41 = 9 Then
            txtTangoOverallRange.Text = Int((Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 43)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 44)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 45)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 46))) / 4 + 0.5)
        End If
        ' Arm averages fields 47–49 for every position and rounds half up, so 40, 50 and 45 give
        ' Int(45 + 0.5) = 45.
        txtTangoOverallArm.Text = Int((Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 47)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 48)) + Val(TildaParser(xTangoHit.InnerText.Trim(), 0, 49))) / 3 + 0.5)
        ' Select Case takes the first matching branch, so each Is <= bound acts as the upper limit
        ' of a band. A value of 0 stays a bare 0, and 50 becomes "50(5)".
        Select Case Val(txtTangoOverallRange.Text)
            Case Is = 0
                txtTangoOverallRange.Text = 0
            Case Is <= 21
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(1)"
            Case Is <= 29
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(2)"
            Case Is <= 39
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(3)"
            Case Is <= 49
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(4)"
            Case Is <= 59
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(5)"
            Case Is <= 69
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(6)"
            Case Is <= 79
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(7)"
            Case Is <= 89
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(8)"
            Case Else
                txtTangoOverallRange.Text = txtTangoOverallRange.Text & "(9)"
        End Select
        ' Arm bands run the other way, with low values getting positive marks. For example, 45
        ' becomes "45(+1)" and anything above 85 gets (-5).
        Select Case Val(txtTangoOverallArm.Text)
            Case Is = 0
                txtTangoOverallArm.Text = 0
            Case Is <= 21
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(+4)"
            Case Is <= 28
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(+3)"
            Case Is <= 36
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(+2)"
            Case Is <= 45
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(+1)"
            Case Is <= 55
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(+0)"
            Case Is <= 64
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(-1)"
            Case Is <= 72
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(-2)"
            Case Is <= 79
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(-3)"
            Case Is <= 85
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(-4)"
            Case Is > 85
                txtTangoOverallArm.Text = txtTangoOverallArm.Text & "(-5)"
        End Select
        ' Run bands map onto 6–17, so 70 becomes "70(13)". After this the box holds text, and Val
        ' on it would read only the leading number.
        Select Case Val(txtTangoRun.Text)
            Case Is = 0
                txtTangoRun.Text = 0
            Case Is <= 15
                txtTangoRun.Text = txtTangoRun.Text & "(6)"
            Case Is <= 21
                txtTangoRun.Text = txtTangoRun.Text & "(7)"
            Case Is <= 28
                txtTangoRun.Text = txtTangoRun.Text & "(8)"
            Case Is <= 36
                txtTangoRun.Text = txtTangoRun.Text & "(9)"
            Case Is <= 45
                txtTangoRun.Text = txtTangoRun.Text & "(10)"
            Case Is <= 55
                txtTangoRun.Text = txtTangoRun.Text & "(11)"
            Case Is <= 64
                txtTangoRun.Text = txtTangoRun.Text & "(12)"
            Case Is <= 72
                txtTangoRun.Text = txtTangoRun.Text & "(13)"
            Case Is <= 79
                txtTangoRun.Text = txtTangoRun.Text & "(14)"
            Case Is <= 85
                txtTangoRun.Text = txtTangoRun.Text & "(15)"
            Case Is <= 90
                txtTangoRun.Text = txtTangoRun.Text & "(16)"
            Case Is > 90
                txtTangoRun.Text = txtTangoRun.Text & "(17)"
        End Select
        'turn off colors for all position grades
        txtPosCGrade.BackColor = Color.White
        txtPos1BGrade.BackColor = Color.White
        txtPos2BGrade.BackColor = Color.White
        txtPos3BGrade.BackColor = Color.White
        txtPosSSGrade.BackColor = Color.White
        txtPosLFGrade.BackColor = Color.White
        txtPosCFGrade.BackColor = Color.White
        txtPosRFGrade.BackColor = Color.White

        ' A value of exactly 1 in fields 43–50 of the right-handed split highlights one grade box
        ' each, in the order C, 1B, 2B, 3B, SS, LF, CF, RF; any other value leaves the box white.
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 43)) = 1 Then txtPosCGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 44)) = 1 Then txtPos1BGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 45)) = 1 Then txtPos2BGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 46)) = 1 Then txtPos3BGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 47)) = 1 Then txtPosSSGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 48)) = 1 Then txtPosLFGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 49)) = 1 Then txtPosCFGrade.BackColor = Color.Wheat
        If Val(TildaParser(xTangoHitRHP.InnerText.Trim(), 0, 50)) = 1 Then txtPosRFGrade.BackColor = Color.Wheat
    End Sub

    ''' <summary>
    ''' Runs when the form opens. It shows the file path, loads programmer notes from STATSDATA,
    ''' draws the first view, and loads the simulation modifiers into both the numeric controls and
    ''' MasterModifiers.
    ''' </summary>
    Private Sub frmPlayerEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblPath.Text = BBFile
        Dim xStats As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA")
        If xStats.Attributes("notes") Is Nothing Then
            ' A missing notes attribute is created in the in-memory document as a single space, so
            ' later reads find it, while the box is left empty.
            xStats.SetAttribute("notes", " ")
            txtProgrammerNotes.Text = ""
        Else
            txtProgrammerNotes.Text = xStats.GetAttribute("notes").Trim
        End If

        ' The main panels stay hidden while the first player is drawn and are shown again
        ' afterwards.
        GroupBox1.Visible = False
        TabControl1.Visible = False
        TabControl2.Visible = False
        TableLayoutPanel2.Visible = False
        FindFldPct()
        SetFncPwrEffect()
        ClearWebBrowser()

        ' When tbList has entries the form opens in comparison view for the current record.
        ' Otherwise the scrollbar maximum is set before its value, because a ScrollBar rejects a
        ' Value above its Maximum.
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            HScrollBar1.Maximum = PlayerLast
            HScrollBar1.Value = PlayerCurrentRecord
            ShowPlayer(PlayerCurrentRecord)
        End If

        GroupBox1.Visible = True
        TabControl1.Visible = True
        TabControl2.Visible = True
        TableLayoutPanel2.Visible = True

        Dim lname = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim
        ' If the registration IDCode equals this code, the window title and all tabs stay. For any
        ' other code the title is replaced and four tabs are removed.
        If lname = "MASTER10" Then

        Else
            Me.Text = "4th Street Baseball " & Application.ProductVersion
            TabControl2.TabPages.Remove(TabPage12) 'simu test
            TabControl2.TabPages.Remove(TabPage13) 'career totals
            TabControl2.TabPages.Remove(TabPage15) 'season stats
            TabControl2.TabPages.Remove(TabPage17) 'export tab
        End If

        Dim xModPlayer As Xml.XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        'modifiers
        If xModPlayer.HasAttribute("modifiers") Then
            ' The modifiers attribute fills 41 slots (0 to 40) through TildaParser with 40 as its
            ' second argument. Only some slots are bound to controls below; the rest stay only in
            ' MasterModifiers.
            For j = 0 To 40
                MasterModifiers(j) = Val(TildaParser(xModPlayer.GetAttribute("modifiers"), 40, j))
            Next
            numModBB.Value = MasterModifiers(1)
            numModSO.Value = MasterModifiers(2)
            numModWP.Value = MasterModifiers(3)
            numModBK.Value = MasterModifiers(4)
            numModPB.Value = MasterModifiers(5)
            ' A stored 0 in slot 6 is replaced by 7, the same default used when no modifiers
            ' exist, before it reaches the control.
            If MasterModifiers(6) = 0 Then MasterModifiers(6) = 7
            numMod00Cnt.Value = MasterModifiers(6)
            numModDO.Value = MasterModifiers(10)
            numModTR.Value = MasterModifiers(11)
            numModHR.Value = MasterModifiers(12)
            numModHB.Value = MasterModifiers(13)
            numModSI.Value = MasterModifiers(14)
            numModErr.Value = MasterModifiers(20)
            numModGIDP.Value = MasterModifiers(21)
            numModSF.Value = MasterModifiers(22)
            numModSB.Value = MasterModifiers(30)
        Else
            ' Without a stored attribute, each default is written to its control and to the
            ' matching MasterModifiers slot so the two agree. The attribute itself is not created
            ' here.
            numModBB.Value = 0.85
            MasterModifiers(1) = 0.85
            numModSO.Value = 0.9
            MasterModifiers(2) = 0.9
            numModWP.Value = 0.9
            MasterModifiers(3) = 0.9
            numModBK.Value = 1
            MasterModifiers(4) = 1
            numModPB.Value = 1
            MasterModifiers(5) = 1
            numMod00Cnt.Value = 7
            MasterModifiers(6) = 7
            numModDO.Value = 1
            MasterModifiers(10) = 1
            numModTR.Value = 0.9
            MasterModifiers(11) = 0.9
            numModHR.Value = 1
            MasterModifiers(12) = 1
            numModHB.Value = 0.9
            MasterModifiers(13) = 0.9
            numModSI.Value = 1
            MasterModifiers(14) = 1
            numModErr.Value = 1
            MasterModifiers(20) = 1
            numModGIDP.Value = 1
            MasterModifiers(21) = 1
            numModSF.Value = 1
            MasterModifiers(22) = 1
            numModSB.Value = 1
            MasterModifiers(30) = 1
        End If
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub
End Class
