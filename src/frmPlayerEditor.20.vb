Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the fielding card of the position in cboPosition from the fielding stat boxes that
    ''' ShowStatsFielder filled, writes it to txtPos&lt;X&gt;Grade and txtPos&lt;X&gt;2 to 12, and saves
    ''' the player.
    ''' Grade: 5 for a league-average range (txtRange against txtLgRange), one point per tenth
    ''' above or below, kept within 1 to 10; the game rolls it against the batter.
    ''' Card cells 2 to 12 (the two-dice rolls) the game reads when the fielder wins:
    ''' - error chances (code 5, see frmGame ResultNumber 2-9): 3 of 36 at the league error rate
    '''   FldPct(pos), more or fewer in proportion to the player's E / (PO + A + E);
    ''' - misplays: 10 - grade chances of a single to the position (a wild pitch for P, a passed
    '''   ball for C), as on the card the game uses for a fielder without a rating;
    ''' - double plays (2B, 3B, SS, 1B): 4 of 36 at the league rate DPPct(pos), in proportion to
    '''   the player's DP / (PO + A) * 54;
    ''' - the rest are outs: putouts (50 + pos) in the infield, fly outs (80 + pos) in the outfield.
    ''' </summary>
    Private Sub CalculateFielder()
        Dim pos As Int16 = CShort(cboPosition.SelectedIndex + 1)
        Dim Card(12) As Int16
        Dim Box() As TextBox
        Dim i As Int16
        Dim Grade As Int16
        Dim Chances As Single
        Dim PO As Single = Val(txtFieldingPO.Text)
        Dim A As Single = Val(txtFieldingA.Text)
        Dim E As Single = Val(txtFieldingE.Text)
        Dim DP As Single = Val(txtFieldingDP.Text)
        Dim OutCode As Int16
        Dim MissCode As Int16

        If pos < 1 Or pos > 9 Then Exit Sub

        Select Case pos
            Case 1
                Box = {txtPosPGrade, Nothing, txtPosP2, txtPosP3, txtPosP4, txtPosP5, txtPosP6, txtPosP7, txtPosP8, txtPosP9, txtPosP10, txtPosP11, txtPosP12}
                MissCode = 41
            Case 2
                Box = {txtPosCGrade, Nothing, txtPosC2, txtPosC3, txtPosC4, txtPosC5, txtPosC6, txtPosC7, txtPosC8, txtPosC9, txtPosC10, txtPosC11, txtPosC12}
                MissCode = 42
            Case 3
                Box = {txtPos1BGrade, Nothing, txtPos1B2, txtPos1B3, txtPos1B4, txtPos1B5, txtPos1B6, txtPos1B7, txtPos1B8, txtPos1B9, txtPos1B10, txtPos1B11, txtPos1B12}
                MissCode = 13
            Case 4
                Box = {txtPos2BGrade, Nothing, txtPos2B2, txtPos2B3, txtPos2B4, txtPos2B5, txtPos2B6, txtPos2B7, txtPos2B8, txtPos2B9, txtPos2B10, txtPos2B11, txtPos2B12}
                MissCode = 14
            Case 5
                Box = {txtPos3BGrade, Nothing, txtPos3B2, txtPos3B3, txtPos3B4, txtPos3B5, txtPos3B6, txtPos3B7, txtPos3B8, txtPos3B9, txtPos3B10, txtPos3B11, txtPos3B12}
                MissCode = 15
            Case 6
                Box = {txtPosSSGrade, Nothing, txtPosSS2, txtPosSS3, txtPosSS4, txtPosSS5, txtPosSS6, txtPosSS7, txtPosSS8, txtPosSS9, txtPosSS10, txtPosSS11, txtPosSS12}
                MissCode = 16
            Case 7
                Box = {txtPosLFGrade, Nothing, txtPosLF2, txtPosLF3, txtPosLF4, txtPosLF5, txtPosLF6, txtPosLF7, txtPosLF8, txtPosLF9, txtPosLF10, txtPosLF11, txtPosLF12}
                MissCode = 17
            Case 8
                Box = {txtPosCFGrade, Nothing, txtPosCF2, txtPosCF3, txtPosCF4, txtPosCF5, txtPosCF6, txtPosCF7, txtPosCF8, txtPosCF9, txtPosCF10, txtPosCF11, txtPosCF12}
                MissCode = 18
            Case Else
                Box = {txtPosRFGrade, Nothing, txtPosRF2, txtPosRF3, txtPosRF4, txtPosRF5, txtPosRF6, txtPosRF7, txtPosRF8, txtPosRF9, txtPosRF10, txtPosRF11, txtPosRF12}
                MissCode = 19
        End Select
        If pos >= 7 Then OutCode = 80 + pos Else OutCode = 50 + pos

        'grade from range against the league range
        If Val(txtLgRange.Text) > 0 Then
            Chances = 5 + (Val(txtRange.Text) - Val(txtLgRange.Text)) / Val(txtLgRange.Text) * 10
        Else
            Chances = 5
        End If
        If Single.IsNaN(Chances) Or Single.IsInfinity(Chances) Then Chances = 5
        Grade = CShort(MinMax(Int(Chances + 0.5), 1, 10))
        Card(0) = Grade

        'errors
        Chances = 0
        If PO + A + E > 0 And FldPct(pos) > 0 Then Chances = E / (PO + A + E) / FldPct(pos) * 3
        Placer(5, CShort(MinMax(Int(Chances + 0.5), 0, 12)), "Fielder", 0, Card)
        ChangeOutcomeDist = 0

        'misplays
        Placer(MissCode, CShort(10 - Grade), "Fielder", 0, Card)
        ChangeOutcomeDist = 0

        'double plays
        If pos >= 3 And pos <= 6 Then
            Chances = 0
            If PO + A > 0 And DPPct(pos) > 0 Then Chances = DP / (PO + A) * 3 / 2 * 36 / DPPct(pos) * 4
            Placer(CShort(60 + pos), CShort(MinMax(Int(Chances + 0.5), 0, 12)), "Fielder", 0, Card)
            ChangeOutcomeDist = 0
        End If

        'outs on every cell left open
        For i = 2 To 12
            If Card(i) = 0 Then Card(i) = OutCode
        Next i

        Box(0).Text = Card(0).ToString
        For i = 2 To 12
            Box(i).Text = Card(i).ToString
        Next i

        SavePlayer(False)
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

End Class
