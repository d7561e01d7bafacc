' Player-editor form handlers that read and rewrite per-player pitch-tracking figures and move
' between, sort and save player records in the in-memory league XML xmlBB. The pitch figures are
' stored as tilde-joined fields in each player's PITCH/STATSvsLHB text. Players are addressed by
' their 1-based position among /LEAGUEDATA/PLAYERDATA/PLAYER nodes. PlayerCurrentRecord is the
' shared cursor: navigation handlers move it, clear both panes, then redraw through WebCompare
' when tbList has entries or ShowPlayer otherwise. The batch handlers write the whole document to
' BBFile through SaveBBFile, and sorting also rewrites team rosters and stat rows so their player
' numbers follow the new order.
Imports System.Xml.Xsl
Imports System.Xml
Imports System.IO

Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the pitch-tracking text boxes for the player at 1-based position p from the STATSvsLHB
    ''' text; p must point at an existing player with that node, since xn is used without a check.
    ''' Fields 32 to 45 alternate average and count for FB, SL, CT, CU, CH, SF and KN, the same
    ''' order btnFstBrkFXAll_Click reads them in.
    ''' </summary>
    Private Sub ShowPitchFX(ByVal p As Int16)

        Dim xn As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + p.ToString + "]/PITCH/STATSvsLHB")

        txtFXFBAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 32)
        txtFXFBNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 33)
        txtFXSLAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 34)
        txtFXSLNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 35)
        txtFXCTAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 36)
        txtFXCTNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 37)
        txtFXCUAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 38)
        txtFXCUNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 39)
        txtFXCHAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 40)
        txtFXCHNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 41)
        txtFXSFAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 42)
        txtFXSFNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 43)
        txtFXKNAvg.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 44)
        txtFXKNNum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 45)

        ' The other-pitch count isn't stored as one field; it is the numeric sum of fields 46 and
        ' 47, so "3" and "4" show as 7, and Val turns a blank or non-numeric field into 0.
        txtFXOtherNum.Text = (Val(stuff.TildaParser(xn.InnerText.Trim, 0, 46)) + Val(stuff.TildaParser(xn.InnerText.Trim, 0, 47))).ToString

        txtFXFBSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 52)
        txtFXSLSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 53)
        txtFXCTSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 54)
        ' CH reads 56 and CU 55 because the scores at 52 to 58 follow the 32 to 45 pitch order
        ' (FB, SL, CT, CU, CH, SF, KN), not the order of these lines.
        txtFXCHSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 56)
        txtFXCUSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 55)
        txtFXSFSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 57)
        txtFXKNSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 58)
        txtFXOtherSum.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 59)

        ' Fields 60 and 61 are written by btnFstBrkFXAll_Click: 60 holds the fastball average's
        ' deviation from the league mean, 61 the breaking-pitch share score.
        txtFXFst.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 60)
        txtFXBrk.Text = stuff.TildaParser(xn.InnerText.Trim, 0, 61)

    End Sub

    ''' <summary>
    ''' One handler serves nine fielding buttons; each button's Tag tells ShowStatsFielder which
    ''' position to show, so a new position button needs a Tag and an entry in this Handles list.
    ''' </summary>
    Private Sub btnFieldingP_Click(sender As System.Object, e As System.EventArgs) Handles btnFieldingP.Click, btnFieldingC.Click, btnFielding1B.Click, btnFielding2B.Click, btnFielding3B.Click, btnFieldingSS.Click, btnFieldingLF.Click, btnFieldingCF.Click, btnFieldingRF.Click
        Call ShowStatsFielder(sender.Tag)
    End Sub

    Private Sub tbBtnSave_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnSave.Click
        SavePlayer(True)
    End Sub

    ''' <summary>
    ''' Saves the current player, then scans forward from the next record for the first player who
    ''' fits the position filter in cboPosition2, and redraws. If nothing fits, or the filter is
    ''' "non-P" or any text not listed below, PlayerCurrentRecord stays put and the same player is
    ''' redrawn; the scan never wraps back to record 1.
    ''' </summary>
    Private Sub btnLook_Click(sender As System.Object, e As System.EventArgs) Handles btnLook.Click

        SavePlayer(True)

        ' GoTo LL5 acts as Continue For and moves on to the next r, while Exit For keeps r as the
        ' found record.
        For r As Int16 = PlayerCurrentRecord + 1 To PlayerLast
            Select Case cboPosition2.Text.Trim
                Case "P"
                    If (stuff.FindPos(r, "1") <> 0 Or Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/STATS").Attributes("IP").InnerText.Trim)) = 0 Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                ' For C through RF a player fits when FindPos is nonzero for the scoring number
                ' (C=2 up to RF=9) or the first field of FIELD/STATS at that same index is above
                ' zero; that FIELD/STATS node must exist for every player scanned.
                Case "C"
                    If Not (stuff.FindPos(r, "2") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[2]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "1B"
                    If Not (stuff.FindPos(r, "3") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[3]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "2B"
                    If Not (stuff.FindPos(r, "4") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[4]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "3B"
                    If Not (stuff.FindPos(r, "5") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[5]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "SS"
                    If Not (stuff.FindPos(r, "6") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[6]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "LF"
                    If Not (stuff.FindPos(r, "7") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[7]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "CF"
                    If Not (stuff.FindPos(r, "8") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[8]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                Case "RF"
                    If Not (stuff.FindPos(r, "9") <> 0 Or Val(stuff.TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + r.ToString + "]/FIELD/STATS[9]").InnerText.Trim, 0, 1)) > 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                ' OF fits a player for whom FindPos is nonzero for any of 7, 8 or 9, without
                ' looking at fielding stats.
                Case "OF"
                    If Not (stuff.FindPos(r, "7") <> 0 Or stuff.FindPos(r, "8") > 0 Or stuff.FindPos(r, "9") <> 0) Then
                        GoTo LL5
                    End If
                    PlayerCurrentRecord = r
                    Exit For
                ' non-P always jumps to LL5, so choosing it never moves the cursor.
                Case "non-P"
                    GoTo LL5
            End Select
LL5:
        Next

        ' Same redraw sequence as HScrollBar1_Scroll: clear both panes, then use the comparison
        ' view when tbList holds entries, else the single-player view.
        ClearStats()
        ClearWebBrowser()
        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            ShowPlayer(PlayerCurrentRecord)
        End If

    End Sub

    ''' <summary>
    ''' Recomputes stored pitch scores for each player whose FindPos(j, "1") is above zero and saves
    ''' once at the end. It copies fields 0 to 80 of STATSvsLHB into totl, overwrites 52 to 58, 60
    ''' and 61, writes all 81 back, and sets bb1/bb2 on PITCH to the most and second-most thrown
    ''' non-fastball pitch. PitchFXTotals must already hold league figures, read as row 1 divided by
    ''' row 0 to form a mean.
    ''' </summary>
    Private Sub btnFstBrkFXAll_Click(sender As System.Object, e As System.EventArgs) Handles btnFstBrkFXAll.Click
        Dim stype As String, [ctype] As String, t(5) As Int16, x(5) As Single, fb As Single, OS As Single, i As Int16, x1 As System.Xml.XmlElement
        Dim slv As Single, OSslv As Single, totl(80) As String, t1 As String = ""

        ProgressBar1.Maximum = PlayerLast
        For j As Int16 = 1 To PlayerLast
            ' DoEvents lets the progress bar repaint during the long loop, and also lets other
            ' form events run while it is under way.
            Application.DoEvents()
            ProgressBar1.Value = j
            If stuff.FindPos(j, "1") <= 0 Then
                GoTo L999
            End If
            x1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + j.ToString + "]/PITCH/STATSvsLHB")
            ' Any field past index 80 isn't carried over, since only these 81 values are written
            ' back.
            For i = 0 To 80
                totl(i) = stuff.TildaParser(x1.InnerText.Trim, 0, i)
            Next

            ' Each score is (player average − league mean) divided by one fiftieth of the league
            ' mean. Example: PitchFXTotals(1,1)=9000 with both counts 100 gives mean 90 and unit
            ' 1.8, so a field-32 average of 92 stores (92−90)/1.8 ≈ 1.11. A zero league count or
            ' zero player average stores "0".
            If PitchFXTotals(0, 1) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 32)) <> 0 Then
                totl(52) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 32)) - (PitchFXTotals(1, 1) / PitchFXTotals(0, 2))) / (PitchFXTotals(1, 1) / PitchFXTotals(0, 1) / 50).ToString)
            Else
                totl(52) = "0"
            End If
            ' Same formula for SL, CT, CU, CH, SF and KN, each reading the average two fields on
            ' and the PitchFXTotals column pair two columns on.
            If PitchFXTotals(0, 3) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 34)) <> 0 Then
                totl(53) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 34)) - (PitchFXTotals(1, 3) / PitchFXTotals(0, 4))) / (PitchFXTotals(1, 3) / PitchFXTotals(0, 3) / 50).ToString)
            Else
                totl(53) = "0"
            End If
            If PitchFXTotals(0, 5) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 36)) <> 0 Then
                totl(54) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 36)) - (PitchFXTotals(1, 5) / PitchFXTotals(0, 6))) / (PitchFXTotals(1, 5) / PitchFXTotals(0, 5) / 50).ToString)
            Else
                totl(54) = "0"
            End If
            If PitchFXTotals(0, 7) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 38)) <> 0 Then
                totl(55) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 38)) - (PitchFXTotals(1, 7) / PitchFXTotals(0, 8))) / (PitchFXTotals(1, 7) / PitchFXTotals(0, 7) / 50).ToString)
            Else
                totl(55) = "0"
            End If
            If PitchFXTotals(0, 9) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 40)) <> 0 Then
                totl(56) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 40)) - (PitchFXTotals(1, 9) / PitchFXTotals(0, 10))) / (PitchFXTotals(1, 9) / PitchFXTotals(0, 9) / 50).ToString)
            Else
                totl(56) = "0"
            End If
            If PitchFXTotals(0, 11) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 42)) <> 0 Then
                totl(57) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 42)) - (PitchFXTotals(1, 11) / PitchFXTotals(0, 12))) / (PitchFXTotals(1, 11) / PitchFXTotals(0, 11) / 50).ToString)
            Else
                totl(57) = "0"
            End If
            If PitchFXTotals(0, 13) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 44)) <> 0 Then
                totl(58) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 44)) - (PitchFXTotals(1, 13) / PitchFXTotals(0, 14))) / (PitchFXTotals(1, 13) / PitchFXTotals(0, 13) / 50).ToString)
            Else
                totl(58) = "0"
            End If

            ' Field 60 repeats the fastball deviation but takes the league mean from
            ' PitchFXTotals(0,1) alone.
            If PitchFXTotals(0, 1) <> 0 And Val(stuff.TildaParser(x1.InnerText.Trim, 0, 32)) <> 0 Then
                totl(60) = ((Val(stuff.TildaParser(x1.InnerText.Trim, 0, 32)) - (PitchFXTotals(1, 1) / PitchFXTotals(0, 1))) / (PitchFXTotals(1, 1) / PitchFXTotals(0, 1) / 50).ToString)
            Else
                totl(60) = "0"
            End If

            ' slv counts slider, curve, changeup, split-finger and knuckleball pitches (fields 35,
            ' 39, 41, 43, 45), fb counts fastballs and cutters (33, 37); both feed the share in
            ' field 61.
            slv = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 39)) + Val(stuff.TildaParser(x1.InnerText.Trim, 0, 35)) + Val(stuff.TildaParser(x1.InnerText.Trim, 0, 41)) + Val(stuff.TildaParser(x1.InnerText.Trim, 0, 43)) + Val(stuff.TildaParser(x1.InnerText.Trim, 0, 45))
            fb = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 33)) + Val(stuff.TildaParser(x1.InnerText.Trim, 0, 37))

            ' OS and OSslv come from PitchFXTotals only, so they are the same for every player;
            ' when a league count is zero the variable keeps its earlier value, 0 on the first
            ' pass.
            If (PitchFXTotals(0, 2) <> 0) And (PitchFXTotals(0, 6) <> 0) Then
                OS = (PitchFXTotals(1, 2) / PitchFXTotals(0, 2)) + (PitchFXTotals(1, 6) / PitchFXTotals(0, 6))
            End If

            If (PitchFXTotals(0, 8) <> 0) And (PitchFXTotals(0, 4) <> 0) And (PitchFXTotals(0, 10) <> 0) And (PitchFXTotals(0, 12) <> 0) And (PitchFXTotals(0, 14) <> 0) Then
                OSslv = (PitchFXTotals(1, 4) / PitchFXTotals(0, 4)) + (PitchFXTotals(1, 8) / PitchFXTotals(0, 8)) + (PitchFXTotals(1, 10) / PitchFXTotals(0, 10)) + (PitchFXTotals(1, 12) / PitchFXTotals(0, 12)) + (PitchFXTotals(1, 14) / PitchFXTotals(0, 14))
            End If

            ' Field 61 is the player's non-fastball share in percent minus the league's, divided
            ' by 15. Example: fb=60 and slv=40 give 40%; a league share of 30% stores (40−30)/15 ≈
            ' 0.67.
            If (fb + slv > 0) And (OS + OSslv > 0) Then
                totl(61) = (((slv / (fb + slv)) * 100 - (OSslv / (OS + OSslv)) * 100) / 15).ToString
            Else
                totl(61) = ("0")
            End If

            If Val(stuff.TildaParser(x1.InnerText.Trim, 0, 35)) > 0 Then
                stype = "slider"
            End If

            ' t holds pitch ids 1 to 5 (slider, curve, changeup, split-finger, knuckleball)
            ' alongside their counts in x; after Sorter2 the code treats x(1)/t(1) as the
            ' most-thrown pitch and x(2)/t(2) as the next.
            For i = 1 To 5
                t(i) = i
            Next
            x(1) = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 35))
            x(2) = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 39))
            x(3) = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 41))
            x(4) = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 43))
            x(5) = Val(stuff.TildaParser(x1.InnerText.Trim, 0, 45))
            stuff.Sorter2(x, t, True)

            ' A zero top count leaves both types "none"; a zero second count leaves only ctype
            ' "none".
            stype = "none"
            [ctype] = "none"
            If x(1) > 0 Then
                Select Case t(1)
                    Case 1
                        stype = "slider"
                    Case 2
                        stype = "curve"
                    Case 3
                        stype = "changeup"
                    Case 4
                        stype = "split-finger"
                    Case 5
                        stype = "knuckleball"
                End Select
                If x(2) > 0 Then
                    Select Case t(2)
                        Case 1
                            [ctype] = "slider"
                        Case 2
                            [ctype] = "curve"
                        Case 3
                            [ctype] = "changeup"
                        Case 4
                            [ctype] = "split-finger"
                        Case 5
                            [ctype] = "knuckleball"
                    End Select
                End If
            End If

            ' Rebuilds the text with a "~" after each of the 81 fields, including the last,
            ' replacing the original text.
            t1 = ""
            For i = 0 To 80
                t1 += totl(i) + "~"
            Next
            x1.InnerText = t1

            ' bb1 and bb2 go on the parent PITCH element, not on STATSvsLHB.
            x1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + j.ToString + "]/PITCH")
            x1.SetAttribute("bb1", stype)
            x1.SetAttribute("bb2", [ctype])
L999:
        Next
        ' Only this single save persists the loop; skipped players' text isn't touched.
        stuff.SaveBBFile(xmlBB, BBFile)
        ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Sorts players by running sortsheetPlayer.xsl over BBFile on disk, so edits in xmlBB not yet
    ''' saved are dropped when the output replaces the file and is reloaded. Afterwards it renumbers
    ''' players, rewrites each team roster slot to the new player number by matching retro ids, and
    ''' copies name, retro and team onto the STATSDATA row at the same position.
    ''' </summary>
    Private Sub btnSort_Click(sender As System.Object, e As System.EventArgs) Handles btnSort.Click
        Dim x As XmlElement, xs As XmlElement, ANS As Integer, r(11) As Int16, ret As String = "", pto() As String
        Dim retro() As String, p As Int16, xslt As New System.Xml.Xsl.XslCompiledTransform

        ANS = MsgBox("Are you sure you want to sort the players? If you have already started a season replay, " + _
                     "player stats will be scrambled.", MsgBoxStyle.OkCancel, "Sort Players?")
        If ANS = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        ReDim retro(PlayerLast), pto(PlayerLast)

        xslt.Load(Application.StartupPath + "\sortsheetPlayer.xsl")

        x = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")

        ' The ten hit/pit/fld attributes are read from memory before the transform, with missing
        ' ones left 0, and after reloading they are written back only where the transformed file
        ' lacks them.
        If Not x.Attributes("hit") Is Nothing Then
            r(10) = CInt(Val(x.GetAttribute("hit").Trim))
        End If
        If Not x.Attributes("pit") Is Nothing Then
            r(11) = CInt(Val(x.GetAttribute("pit").Trim))
        End If
        If Not x.Attributes("fld1") Is Nothing Then
            r(1) = CInt(Val(x.GetAttribute("fld1").Trim))
        End If
        If Not x.Attributes("fld2") Is Nothing Then
            r(2) = CInt(Val(x.GetAttribute("fld2").Trim))
        End If
        If Not x.Attributes("fld3") Is Nothing Then
            r(3) = CInt(Val(x.GetAttribute("fld3").Trim))
        End If
        If Not x.Attributes("fld4") Is Nothing Then
            r(4) = CInt(Val(x.GetAttribute("fld4").Trim))
        End If
        If Not x.Attributes("fld5") Is Nothing Then
            r(5) = CInt(Val(x.GetAttribute("fld5").Trim))
        End If
        If Not x.Attributes("fld6") Is Nothing Then
            r(6) = CInt(Val(x.GetAttribute("fld6").Trim))
        End If
        If Not x.Attributes("fld7") Is Nothing Then
            r(7) = CInt(Val(x.GetAttribute("fld7").Trim))
        End If
        If Not x.Attributes("fld8") Is Nothing Then
            r(8) = CInt(Val(x.GetAttribute("fld8").Trim))
        End If
        If Not x.Attributes("fld9") Is Nothing Then
            r(9) = CInt(Val(x.GetAttribute("fld9").Trim))
        End If

        ' The transform writes xmlBB2.xml in the startup folder, which then replaces BBFile
        ' through Kill and Rename.
        xslt.Transform(BBFile, Application.StartupPath + "\xmlBB2.xml")

        Try
            Kill(BBFile)
            Rename(Application.StartupPath + "\xmlBB2.xml", BBFile)
            ' With no resolver, Load resolves no external resources such as a DTD.
            xmlBB.XmlResolver = Nothing
            xmlBB.Load(BBFile)
        Catch ex As Exception
            MsgBox("Error loading xmlBB.xml file")
            Exit Sub
        End Try

        x = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")

        If x.Attributes("hit") Is Nothing Then
            x.SetAttribute("hit", r(10).ToString)
        End If
        If x.Attributes("pit") Is Nothing Then
            x.SetAttribute("pit", r(11).ToString)
        End If
        If x.Attributes("fld1") Is Nothing Then
            x.SetAttribute("fld1", r(1).ToString)
        End If
        If x.Attributes("fld2") Is Nothing Then
            x.SetAttribute("fld2", r(2).ToString)
        End If
        If x.Attributes("fld3") Is Nothing Then
            x.SetAttribute("fld3", r(3).ToString)
        End If
        If x.Attributes("fld4") Is Nothing Then
            x.SetAttribute("fld4", r(4).ToString)
        End If
        If x.Attributes("fld5") Is Nothing Then
            x.SetAttribute("fld5", r(5).ToString)
        End If
        If x.Attributes("fld6") Is Nothing Then
            x.SetAttribute("fld6", r(6).ToString)
        End If
        If x.Attributes("fld7") Is Nothing Then
            x.SetAttribute("fld7", r(7).ToString)
        End If
        If x.Attributes("fld8") Is Nothing Then
            x.SetAttribute("fld8", r(8).ToString)
        End If
        If x.Attributes("fld9") Is Nothing Then
            x.SetAttribute("fld9", r(9).ToString)
        End If

        ' num is set to the new position and retro(j) collects each player's retro id by that
        ' position, for FindPlayerRetro to search below.
        For j As Int16 = 1 To PlayerLast
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + j.ToString + "]")
            x.SetAttribute("num", j.ToString)
            retro(j) = stuff.ExtractRetro(j)
            pto(j) = ""
        Next
        retro(0) = "0"

        ' Every team with initials must have 100 PLAYER slots; each slot's text becomes the player
        ' number FindPlayerRetro returns for its retro attribute, and pto records that team for
        ' the player. A result of 0 writes only pto(0), so that slot names no player.
        For Q As Int16 = 1 To 80
            If TeamInitials(Q) <> "" Then
                For j1 As Integer = 1 To 100
                    x = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" + Q.ToString + "]/PLAYERS/PLAYER[" + j1.ToString + "]")
                    ret = x.GetAttribute("retro").Trim
                    p = stuff.FindPlayerRetro(ret, retro)
                    x.InnerText = p.ToString
                    If p <> 0 Then
                        pto(p) = TeamInitials(Q)
                    Else
                        pto(p) = ""
                    End If
                Next
            End If
        Next

        ' Stats rows are matched to players by position alone, so STATS[j] gets player j's names,
        ' retro, and the last team that claimed j in the roster pass, or "" for none.
        For j As Int16 = 1 To PlayerLast
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" + j.ToString + "]")
            x.SetAttribute("num", j.ToString)
            xs = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" + j.ToString + "]")
            xs.SetAttribute("num", j.ToString)

            xs.SetAttribute("first", x.GetAttribute("first").Trim)
            xs.SetAttribute("last", x.GetAttribute("last").Trim)
            xs.SetAttribute("retro", x.GetAttribute("retro").Trim)
            xs.SetAttribute("team", pto(j).Trim)
        Next

        ' Saved before UpdateRetroVsDatabaseIDs and again after it, so the sorted file is on disk
        ' even if that update stops before the second save.
        SaveBBFile(xmlBB, BBFile)

        UpdateRetroVsDatabaseIDs(tbTxtInfo, ProgressBar1)

        SaveBBFile(xmlBB, BBFile)

        ' Display restarts at record 1 because the old cursor now points at a different player.
        PlayerCurrentRecord = 1
        ShowPlayer(PlayerCurrentRecord)

        tbTxtInfo.Text = "Sorted"
    End Sub

    ''' <summary>
    ''' The scroll bar's value is used directly as the 1-based player position, then the same redraw
    ''' as btnLook_Click runs.
    ''' </summary>
    Private Sub HScrollBar1_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles HScrollBar1.Scroll

        PlayerCurrentRecord = HScrollBar1.Value

        ClearStats()
        ClearWebBrowser()

        If tbList.Items.Count > 0 Then
            WebCompare(PlayerCurrentRecord)
        Else
            ShowPlayer(PlayerCurrentRecord)
        End If

    End Sub

    ''' <summary>
    ''' Recalculates pitcher values through CalculatePitcher and writes the whole document to BBFile
    ''' right away.
    ''' </summary>
    Private Sub btnCalculatePitcher_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculatePitcher.Click
        CalculatePitcher()
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

End Class
