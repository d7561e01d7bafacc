Partial Module stuff

    ''' <summary>
    ''' Count codes (as ConvertIntToCount reads them) the player editor stores in COUNTB@cpit for a
    ''' pitcher at bat: Pitcher when the short-count part of his chart is the larger, Extreme when
    ''' the walk part is, Average when they are equal.
    ''' </summary>
    Public Enum PlayerCountPI As Short
        Pitcher = 3     ' "0-2"
        Average = 5     ' "1-1"
        Extreme = 12    ' "3-2"
    End Enum

    '   *** EXTRACTION FUNCTIONS FOR ANOTHER LEAGUE FILE ***
    ' The same as ExtractLastName, ExtractFirstName, ExtractRetro and ExtractStats, but reading the
    ' given document (a meld or source file) instead of xmlBB.

    Function ExtractSourceLastName(ByVal doc As XmlDocument, ByVal x As Short) As String
        If x = 0 Then Return ""
        Return doc.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("last").InnerText.Trim
    End Function

    Function ExtractSourceFirstName(ByVal doc As XmlDocument, ByVal x As Short) As String
        If x = 0 Then Return ""
        Return doc.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("first").InnerText.Trim
    End Function

    Function ExtractSourceRetro(ByVal doc As XmlDocument, ByVal x As Short) As String
        If x = 0 Then Return ""
        Return doc.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]").Attributes("retro").InnerText.Trim
    End Function

    ''' <summary>
    ''' The list text of a player: "First Last".
    ''' </summary>
    Function ExtractSourceName(ByVal doc As XmlDocument, ByVal x As Short) As String
        If x = 0 Then Return ""
        Return ExtractSourceFirstName(doc, x) & " " & ExtractSourceLastName(doc, x)
    End Function

    Function ExtractSourceStats(ByVal doc As XmlDocument, ByVal j As Short) As String
        Dim o As String = ""
        Dim t As XmlElement
        Dim i As Short
        Dim pos As String

        If j = 0 Then Return ""
        t = doc.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/STATS")
        If Val(TildaParser(doc.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/FIELD/POS[1]").InnerText.Trim, 0, 0)) > 0 Then
            o = o & "G-" & t.Attributes("G").InnerText.Trim & " "
            o = o & "GS-" & t.Attributes("GS").InnerText.Trim & " "
            o = o & "IP-" & t.Attributes("IP").InnerText.Trim & " "
            o = o & "ERA-" & t.Attributes("ERA").InnerText.Trim & " "
            o = o & "W-" & t.Attributes("W").InnerText.Trim & " "
            o = o & "L-" & t.Attributes("L").InnerText.Trim & " "
            o = o & "Sv-" & t.Attributes("SV").InnerText.Trim & " "
        Else
            o = o & "G-" & t.Attributes("G").InnerText.Trim & " "
            o = o & "AVG-" & t.Attributes("AVG").InnerText.Trim & " "
            o = o & "DO-" & t.Attributes("DO").InnerText.Trim & " "
            o = o & "TR-" & t.Attributes("TR").InnerText.Trim & " "
            o = o & "HR-" & t.Attributes("HR").InnerText.Trim & " "
            o = o & "RBI-" & t.Attributes("RBI").InnerText.Trim & " "
            o = o & "SB-" & t.Attributes("SB").InnerText.Trim & " " & vbCrLf
            For i = 2 To 9
                pos = doc.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & j & "]/FIELD/POS[" & i & "]").InnerText.Trim
                If Val(TildaParser(pos, 0, 0)) > 0 Then o = o & "   " & PosByNum(i) & "-" & CShort(Val(TildaParser(pos, 0, 0))) & " (G-" & TildaParser(pos, 12, 1) & ")  "
            Next
        End If

        Return o
    End Function

End Module
