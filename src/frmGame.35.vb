' Rolls two ten-sided dice and reads the current pitcher's MATCH thresholds to choose a play type
' (Matchup) and the fielder number that handles it (Defender). A non-blank play-type combo box
' then replaces the rolled Matchup, and a Select Case re-derives Defender from it. Offensive and
' defensive play choices (OPlay, DPlay) are applied last: they may reposition fielders, call
' HitAndRun, or force Matchup. Because these checks run in order, the walk and pitchout checks win
' over everything before them.
Imports System.Math


Partial Public Class frmGame

#Region " Batter specific Subs/Functions "

    ''' <summary>
    ''' Sets the shared Matchup and Defender fields and clears lblScoring. When no threshold is
    ''' reached and no override applies, both fields keep whatever values they already held.
    ''' </summary>
    Sub FindMatchup()
        Dim P1 As Integer
        Dim BatterXNode As Xml.XmlElement
        lblScoring.Text = ""
        ' The XPath predicate is a 1-based position among PLAYER elements, so Pitcher must be a
        ' player's position in the file, not an ID attribute.
        BatterXNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]/MATCH")
        If Batting = "L" Then
            ' The dice form a two-digit number, so d10a = 3 and d10b = 7 give P1 = 37.
            P1 = (d10a * 10) + d10b
            ' The thresholds are cumulative upper bounds checked in order, and the first one with
            ' P1 at or below it wins. With LPw = 5 and LP = 40, a roll of 37 gives "P". A missing
            ' attribute reads as 0 through Val, so it only matches a roll of 0 or less.
            If P1 <= CInt(Val(BatterXNode.GetAttribute("LPw"))) Then
                Matchup = "Pwr"
                Defender = 1
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LP"))) Then
                Matchup = "P"
                Defender = 1
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LC"))) Then
                Matchup = "C"
                Defender = 2
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("L1B"))) Then
                Matchup = "1B"
                Defender = 3
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("L2B"))) Then
                Matchup = "2B"
                Defender = 4
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("L3B"))) Then
                Matchup = "3B"
                Defender = 5
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LSS"))) Then
                Matchup = "SS"
                Defender = 6
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LLF"))) Then
                Matchup = "LF"
                Defender = 7
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LCF"))) Then
                Matchup = "CF"
                Defender = 8
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LRF"))) Then
                Matchup = "RF"
                Defender = 9
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LvsP"))) Then
                Matchup = "vsP"
                Defender = 1
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("LPrk"))) Then
                Matchup = "Prk"
                Defender = 10
            End If
        Else
            ' Uses the same ladder as the left-handed branch, but with R-prefixed attributes for
            ' any Batting value other than "L".
            P1 = (d10a * 10) + d10b
            If P1 <= CInt(Val(BatterXNode.GetAttribute("RPw"))) Then
                Matchup = "Pwr"
                Defender = 1
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RP"))) Then
                Matchup = "P"
                Defender = 1
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RC"))) Then
                Matchup = "C"
                Defender = 2
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("R1B"))) Then
                Matchup = "1B"
                Defender = 3
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("R2B"))) Then
                Matchup = "2B"
                Defender = 4
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("R3B"))) Then
                Matchup = "3B"
                Defender = 5
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RSS"))) Then
                Matchup = "SS"
                Defender = 6
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RLF"))) Then
                Matchup = "LF"
                Defender = 7
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RCF"))) Then
                Matchup = "CF"
                Defender = 8
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RRF"))) Then
                Matchup = "RF"
                Defender = 9
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RvsP"))) Then
                Matchup = "vsP"
                Defender = 1
            ElseIf P1 <= CInt(Val(BatterXNode.GetAttribute("RPrk"))) Then
                Matchup = "Prk"
                Defender = 10
            End If
        End If
        ' Manual override. Defender is recomputed next so that it matches the chosen text.
        If cboPlayType.Text.Trim <> "" Then Matchup = cboPlayType.Text

        ' Values outside this list, such as "HnR" or "BN", leave Defender unchanged.
        Select Case Matchup
            Case "P", "vsP", "Pwr"
                Defender = 1
            Case "C"
                Defender = 2
            Case "1B"
                Defender = 3
            Case "2B"
                Defender = 4
            Case "3B"
                Defender = 5
            Case "SS"
                Defender = 6
            Case "LF"
                Defender = 7
            Case "CF"
                Defender = 8
            Case "RF"
                Defender = 9
            Case "Prk"
                Defender = 10
        End Select

        'Special check for Hit & Run by Batter
        If OPlay = "Hit & Run" Then
            ' This is set after the Defender mapping, so the rolled Defender is kept while Matchup
            ' becomes "HnR".
            Matchup = "HnR"
            HitAndRun()
            MoveFielder(4, lblFielder4)
            MoveFielder(5, lblFielder5)
            MoveFielder(6, lblFielder6)
        End If
        ' Matches the Hit & Run handling but keeps the rolled Matchup.
        If OPlay = "Send Runners" Then
            HitAndRun()
            MoveFielder(4, lblFielder4)
            MoveFielder(5, lblFielder5)
            MoveFielder(6, lblFielder6)
        End If

        ' InStr matches any DPlay text that contains "Charge" anywhere, so more than one charge
        ' variant moves the corner and middle fielders.
        If InStr(DPlay, "Charge") <> 0 Then
            MoveFielder(3, lblFielder3)
            MoveFielder(4, lblFielder4)
            MoveFielder(5, lblFielder5)
            MoveFielder(6, lblFielder6)
        End If

        'Special check for Sacrifices
        If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
            PBPSpecialSBSac = OPlay
            ' Defender is left at the rolled value.
            Matchup = "BN"
        End If

        ' These final checks come last, so they override any Hit & Run or sacrifice Matchup set
        ' above.
        If DPlay = "Intentional Walk" Then
            Matchup = "vsP"
            Defender = 1
        End If

        If DPlay = "Pitchout" Then
            Matchup = "vsP"
            Defender = 1
        End If
    End Sub

#End Region

End Class
