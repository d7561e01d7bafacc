' Reads player details and ratings from the shared league XML document xmlBB and returns them as
' display strings or numbers. Every function takes a player number that is used directly as the
' 1-based position in /LEAGUEDATA/PLAYERDATA/PLAYER[n], and a number of 0 returns an empty result
' without touching the document. The simple extractors return one trimmed attribute.
' ExtractPitchRat lowers four pitching ratings by the fat and rain penalties. ExtractStats and
' ExtractStatsUseage choose pitcher or hitter output by asking FindPos about position "1". A
' player, child element or attribute that is not in the document makes the lookup throw, because
' SelectSingleNode or Attributes gives Nothing and the result is used at once.
Imports System.Xml
Partial Module stuff


    '   *** EXTRACTION FUNCTION ***

    Function ExtractLastName(ByVal x As Short) As String

        ' XPath positions start at 1, so 0 is treated as "no player" and gives "" before any query
        ' runs.
        If x = 0 Then Return ""
        Dim t As String

        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim

        Return t
    End Function

    Function ExtractFirstName(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim

        Return t
    End Function

    Function ExtractRetro(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("retro").InnerText.Trim

        Return t
    End Function

    Function ExtractArm(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("arm").InnerText.Trim

        Return t
    End Function

    Function ExtractArmC(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("armC").InnerText.Trim

        Return t
    End Function

    Function ExtractCallGame(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        ' callGame is read from the second POS child of FIELD, not from PLAYER itself, so the
        ' player needs at least two POS entries.
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/FIELD/POS[2]").Attributes("callGame").InnerText.Trim

        Return t
    End Function

    Function ExtractCloser(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        ' The closer and hold flags live on the PITCH child, so a player without PITCH throws
        ' here.
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("closer").InnerText.Trim

        Return t
    End Function

    Function ExtractClutchHit(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        ' Clutch and run values come from the HIT child rather than from the PLAYER attributes.
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/HIT").Attributes("clutch").InnerText.Trim

        Return t
    End Function

    Function ExtractRun(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/HIT").Attributes("run").InnerText.Trim

        Return t
    End Function

    Function ExtractThrowing(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("throws").InnerText.Trim

        Return t
    End Function

    Function ExtractBatterHand(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("bats").InnerText.Trim

        Return t
    End Function

    Function ExtractHold(ByVal x As Short) As String
        If x = 0 Then Return ""
        Dim t As String
        t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH").Attributes("hold").InnerText.Trim
        Return t

    End Function
    ''' <summary>
    ''' Returns the four pitching ratings as one space-separated string, each lowered by fat and the
    ''' player's rain penalty and kept at 1 or more.
    ''' </summary>
    Function ExtractPitchRat(ByVal x As Short, ByVal fat As Short, ByVal RainPenalty() As Short, ByVal RainPitchers() As Short) As String
        If x = 0 Then Return ""
        Dim t(4) As Short
        Dim z As String
        Dim RainLevel As Short
        Dim i As Integer

        z = ""
        RainLevel = 0
        ' A fat of -1 is treated as no deduction.
        If fat = -1 Then fat = 0
        ' RainPenalty is indexed by player number, so it must hold at least x + 1 entries.
        RainLevel = RainPenalty(x)

        ' Each rating is the field TildaParser returns for arguments 12, 0 of the element text,
        ' converted with Val (text without a leading number gives 0), minus fat and the rain
        ' level.
        t(1) = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/vsLHBFast").InnerText.Trim, 12, 0)) - fat - RainLevel
        t(2) = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/vsLHBBrk").InnerText.Trim, 12, 0)) - fat - RainLevel
        t(3) = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/vsRHBFast").InnerText.Trim, 12, 0)) - fat - RainLevel
        t(4) = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/PITCH/vsRHBBrk").InnerText.Trim, 12, 0)) - fat - RainLevel
        ' Ratings are floored at 1. A rating of 7 with fat 2 and rain 1 becomes 4, but 2 with the
        ' same penalties gives -1 and is raised to 1.
        For i = 1 To 4
            If t(i) < 1 Then
                t(i) = 1
            End If
        Next
        ' The order is vsLHBFast, vsLHBBrk, vsRHBFast, vsRHBBrk, for example "4 1 6 5".
        z = t(1).ToString & " " & t(2).ToString & " " & t(3).ToString & " " & t(4).ToString
        Return z

    End Function
    Function ExtractStats(ByVal j As Short) As String
        Dim o As String = ""
        Dim t As XmlElement
        Dim i As Short

        If j = 0 Then Return ""
        ' A positive FindPos result for position "1" selects the pitching line. Any other result
        ' gives the hitting line plus fielding positions.
        If FindPos(j, "1") > 0 Then
            t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")
            ' Each stat is added as "label-value " with a trailing space. Every listed attribute
            ' must exist on STATS.
            o = o & "G-" & t.Attributes("G").InnerText.Trim & " "
            o = o & "GS-" & t.Attributes("GS").InnerText.Trim & " "
            o = o & "IP-" & t.Attributes("IP").InnerText.Trim & " "
            o = o & "ERA-" & t.Attributes("ERA").InnerText.Trim & " "
            o = o & "W-" & t.Attributes("W").InnerText.Trim & " "
            o = o & "L-" & t.Attributes("L").InnerText.Trim & " "
            o = o & "Sv-" & t.Attributes("SV").InnerText.Trim & " "
        Else
            t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")
            o = o & "G-" & t.Attributes("G").InnerText.Trim & " "
            o = o & "AVG-" & t.Attributes("AVG").InnerText.Trim & " "
            o = o & "DO-" & t.Attributes("DO").InnerText.Trim & " "
            o = o & "TR-" & t.Attributes("TR").InnerText.Trim & " "
            o = o & "HR-" & t.Attributes("HR").InnerText.Trim & " "
            o = o & "RBI-" & t.Attributes("RBI").InnerText.Trim & " "
            ' The hitting line ends with a line break, so the fielding list starts on its own
            ' line.
            o = o & "SB-" & t.Attributes("SB").InnerText.Trim & " " & vbCrLf
            For i = 2 To 9
                ' For positions 2 to 9 with a positive FindPos result, this adds the PosByNum
                ' name, the FindPos value and a game count taken by TildaParser (12, 1) from
                ' POS[i]. The POS index therefore matches the position number.
                If FindPos(j, i.ToString) > 0 Then o = o & "   " & PosByNum(i) & "-" & FindPos(j, i.ToString) & " (G-" & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/FIELD/POS[" & i & "]").InnerText.Trim, 12, 1) & ")  "
            Next
        End If

        Return o
    End Function

    Function ExtractStatsUseage(ByVal j As Short) As Short
        If j = 0 Then Return 0
        'gets starters innings + G

        Dim t As XmlElement
        ' For pitchers the usage figure is IP plus G. For example, IP "45.1" and G "10" give 55.1,
        ' which becomes 55 when returned as Short. Only IP is checked, and G is read without a
        ' check.
        If FindPos(j, "1") > 0 Then
            t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")
            If t.HasAttribute("IP") Then
                Return Val(t.Attributes("IP").InnerText.Trim) + Val(t.Attributes("G").InnerText.Trim)
            Else
                Return 0
            End If
        Else
            t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")
            ' For other players it is games played, or 0 when G is absent.
            If t.HasAttribute("G") Then
                Return Val(t.Attributes("G").InnerText.Trim)
            Else
                Return 0
            End If
        End If
    End Function

End Module
