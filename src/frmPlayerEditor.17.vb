' Totals fielding stats from every player in the XML league data into nine per-position efficiency
' figures, then writes those figures into each player's league hitting stat string and saves the
' file. Values are read as tilde-separated fields through TildaParser, summed into
' position-indexed arrays and written back as rebuilt strings. The button handlers also
' recalculate a single fielder, run the range calculation and then close the form, or derive
' league averages from text boxes.
Imports System.Xml
Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    'Gathers stats for efficiency and performance ranges
    Private Sub CalculatePositionRanges()
        Dim intPos As Int16
        Dim LgIP As Single
        Dim LgER As Single
        Dim LgK As Single
        ' Size 10 gives indices 0–9, and only slots 1–9 are used, one per STATS node, matching the
        ' 1-based XPath index.
        Dim ipFSpan() As Single = New Single(9) {}
        Dim eraFSpan() As Single = New Single(9) {}
        Dim kFSpan() As Single = New Single(9) {}
        Dim s As String
        Dim i As Int16
        Dim xmlItem As XmlElement
        Dim xLgAB As Integer
        Dim Eff() As Single = New Single(9) {}
        s = ""
        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Maximum = 9
        intPos = 1
        Do
            Application.DoEvents()
            ProgressBar1.Value = intPos
            ipFSpan(intPos) = 0
            eraFSpan(intPos) = 0
            kFSpan(intPos) = 0
            For i = 1 To PlayerLast
                ' Fields 34, 35 and 36 are summed for each position. For position 2 only, fields
                ' 3, 8 and 12 are also accumulated into the league totals.
                xmlItem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/FIELD/STATS[" & intPos & "]")
                ipFSpan(intPos) += TildaParser(xmlItem.InnerText.Trim, 0, 34)
                eraFSpan(intPos) += TildaParser(xmlItem.InnerText.Trim, 0, 35)
                kFSpan(intPos) += TildaParser(xmlItem.InnerText.Trim, 0, 36)
                If intPos = 2 Then
                    LgIP += TildaParser(xmlItem.InnerText.Trim, 0, 3)
                    LgER += TildaParser(xmlItem.InnerText.Trim, 0, 8)
                    LgK += TildaParser(xmlItem.InnerText.Trim, 0, 12)
                End If
            Next
            intPos += 1
        Loop Until intPos = 10
        intPos = 1
        Do
            ProgressBar1.Value = intPos
            ' A zero field-35 total for any position aborts the whole routine before any player
            ' string is rewritten.
            If eraFSpan(intPos) <> 0 Then
                If intPos = 2 Then
                    ' For example, LgIP 900, LgER 100 and LgK 500 give 900 / (500 + 500) / 9 =
                    ' 0.1.
                    Eff(intPos) = LgIP / (LgER * 5 + LgK) / 9
                Else
                    ' For example, 120 and 20 from fields 34 and 36 with a field-35 total of 50
                    ' give (100 × 27) / 50 = 54.
                    Eff(intPos) = ((ipFSpan(intPos) - kFSpan(intPos)) * 27) / eraFSpan(intPos)
                End If
            Else
                MsgBox("No stats have been compiled for this function.")
                Me.Cursor = Cursors.Default
                ProgressBar1.Value = 0
                Exit Sub
            End If
            intPos += 1
        Loop Until intPos = 10
        ProgressBar1.Maximum = PlayerLast
        For i = 1 To PlayerLast
            ProgressBar1.Value = i
            Application.DoEvents()
            xmlItem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & i & "]/HIT/STATSLg")
            ' The TildaCount result decides which existing fields are copied. Fields beyond it are
            ' padded with 0.
            xLgAB = TildaCount(xmlItem.InnerText.Trim, "~"c)
            s = ""
            ' Rebuilds fields 0–50. Fields 31–39 receive Eff(1)–Eff(9), and every field is
            ' followed by a tilde.
            For intPos = 0 To 50
                If intPos > 30 And intPos < 40 Then
                    s &= Eff(intPos - 30) & "~"
                Else
                    If xLgAB >= intPos Then
                        s &= TildaParser(xmlItem.InnerText.Trim, 0, intPos) & "~"
                    Else
                        s &= "0" & "~"
                    End If
                End If
            Next intPos
            xmlItem.InnerText = s
        Next i
        ' Saving happens once, after all players have been rewritten.
        SaveBBFile(xmlBB, BBFile)
        Me.Cursor = Cursors.Default
        ProgressBar1.Value = 0
    End Sub
    Private Sub btnFielding_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFielding.Click
        Dim PosSave As String = cboPosition.Text
        ' Val returns 0 for blank or non-numeric text, so nothing happens when no games are
        ' entered.
        If Val(txtFieldingGames.Text) > 0 Then
            btnSaveStatsF.PerformClick()
            CalculateFielder()
            ' Restores the position captured before the save and recalculation. The index is
            ' shifted to 1-based for ShowStatsFielder.
            cboPosition.Text = PosSave
            ShowStatsFielder(CShort(cboPosition.SelectedIndex + 1))
        End If
    End Sub

    Private Sub btnCalculateRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculateRange.Click
        CalculatePositionRanges()
        ShowPlayer(PlayerCurrentRecord)
        ' The form is closed right after the range calculation.
        MsgBox("The program must exit from this module and be reloaded before any further calculations take place.")
        tbBtnExit.PerformClick()
    End Sub
    Private Sub btnCalculateLgAvgs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculateLgAvgs.Click
        txtLGBBK.Text = Val(txtLgBB.Text) / Val(txtLgK.Text)
        txtLGBA.Text = Val(txtLgHits.Text) / Val(txtLgAB.Text)
        ' The numerator counts total bases. For example, 100 H, 20 2B, 5 3B and 10 HR over 400 AB
        ' give 160 / 400 = 0.4.
        txtLGSlugPct.Text = (Val(txtLgHits.Text) + Val(txtLgDoubles.Text) + Val(txtLgTriples.Text) * 2 + Val(txtLgHomeruns.Text) * 3) / Val(txtLgAB.Text)
        ' Intentional walks are removed from the plate-appearance denominator here and in the next
        ' two lines.
        txtLgHRPct.Text = Val(txtLgHomeruns.Text) / (Val(txtLgAB.Text) + Val(txtLgBB.Text) + Val(txtLgHBP.Text) - Val(txtLgIBB.Text))
        txtLgOBP.Text = (Val(txtLgHits.Text) + Val(txtLgBB.Text) - Val(txtLgIBB.Text)) / (Val(txtLgAB.Text) + Val(txtLgBB.Text) - Val(txtLgIBB.Text))
        txtLgPnP.Text = (Val(txtLgAB.Text) + Val(txtLgBB.Text) - Val(txtLgIBB.Text) - Val(txtLgK.Text)) / (Val(txtLgAB.Text) + Val(txtLgBB.Text) - Val(txtLgIBB.Text))
        txtLgERA.Text = txtLgERAs.Text
    End Sub

End Class
