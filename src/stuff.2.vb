' Builds HTML table header and data cell strings, turns raw temperature, wind and rain readings
' into short display strings, and totals two score figures from an XML stats document. The cell
' builders return finished markup, so callers concatenate the pieces into rows themselves. Each
' conditions function returns either a whole number as text or "---", and "---" covers zero input,
' zero or clamped results, and the covered StadiumRoof codes. FindScore adds its totals into the
' array it is given, so the caller must zero that array first.
Partial Module stuff
#Region "Tables"
    ''' <summary>
    ''' A span of 0 leaves that attribute out, so the four branches cover no span, colspan only,
    ''' rowspan only, and both. The title text and cell content are inserted without escaping, so a
    ''' double quote in tt ends the attribute early.
    ''' </summary>
    Public Function ThTT(s As String, tt As String, Optional Cspan As Short = 0, Optional Rspan As Short = 0) As String
        If Cspan = 0 And Rspan = 0 Then
            ThTT = "<th title=""" & tt & """>" & s & "</th>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            ThTT = "<th title=""" & tt & """ colspan='" & Cspan.ToString & "'>" & s & "</th>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            ThTT = "<th title=""" & tt & """ rowspan='" & Rspan.ToString & "'>" & s & "</th>"
        Else
            ThTT = "<th title=""" & tt & """ colspan='" & Cspan.ToString & "' rowspan='" & Rspan.ToString & "'>" & s & "</th>"
        End If
    End Function
    ''' <summary>
    ''' Uses the same span rules as ThTT but also adds class='small', and both spans must be passed
    ''' because they are not optional here.
    ''' </summary>
    Public Function ThTTSmall(s As String, tt As String, Cspan As Short, Rspan As Short) As String
        If Cspan = 0 And Rspan = 0 Then
            ThTTSmall = "<th title=""" & tt & """ class='small'>" & s & "</th>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            ThTTSmall = "<th title=""" & tt & """ colspan='" & Cspan.ToString & "' class='small'>" & s & "</th>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            ThTTSmall = "<th title=""" & tt & """ rowspan='" & Rspan.ToString & "' class='small'>" & s & "</th>"
        Else
            ThTTSmall = "<th title=""" & tt & """ colspan='" & Cspan.ToString & "' rowspan='" & Rspan.ToString & "' class='small'>" & s & "</th>"
        End If
    End Function
    ''' <summary>
    ''' Builds a data cell with the same span rules as ThTT, and the class is always fixed to
    ''' 'left'.
    ''' </summary>
    Public Function TdTT(s As String, tt As String, Cspan As Short, Rspan As Short) As String
        If Cspan = 0 And Rspan = 0 Then
            TdTT = "<td title=""" & tt & """ class='left'>" & s & "</td>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            TdTT = "<td title=""" & tt & """ colspan='" & Cspan.ToString & "' class='left'>" & s & "</td>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            TdTT = "<td title=""" & tt & """ rowspan='" & Rspan.ToString & "' class='left'>" & s & "</td>"
        Else
            TdTT = "<td title=""" & tt & """ colspan='" & Cspan.ToString & "' rowspan='" & Rspan.ToString & "' class='left'>" & s & "</td>"
        End If
    End Function
    Public Function ThA(s As String, Cspan As Short, Rspan As Short, Align As String) As String
        ' Only "L", in any letter case, changes the content by wrapping it in h6. Every other
        ' Align value leaves s as it is.
        Select Case UCase(Align)
            Case "L" : s = "<h6>" & s & "</h6>"
            Case "R" : s = s
            Case Else
                s = s
        End Select
        If Cspan = 0 And Rspan = 0 Then
            ThA = "<th>" & s & "</th>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            ThA = "<th colspan='" & Cspan.ToString & "'>" & s & "</th>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            ThA = "<th rowspan='" & Rspan.ToString & "'>" & s & "</th>"
        Else
            ThA = "<th colspan='" & Cspan.ToString & "' rowspan='" & Rspan.ToString & "'>" & s & "</th>"
        End If
    End Function
    ''' <summary>
    ''' The match on highlight is case-sensitive, so "Red" falls through to highlightgray. Unlike
    ''' the other builders, colspan is always written, even when span is its default of 0.
    ''' </summary>
    Public Function TdCHighlightB(s As String, highlight As String, Optional span As Short = 0) As String
        Dim td As String = ""
        Dim Out As String
        Select Case highlight
            Case "whitesmoke" : td = "whitesmoke"
            Case "white" : td = "white"
            Case "red" : td = "highlightred"
            Case "blue" : td = "highlightblue"
            Case "yellow" : td = "highlightyellow"
            Case "green" : td = "highlightgreen"
            Case Else : td = "highlightgray"
        End Select
        Out = "<td class=""" + td + """ colspan=""" & span.ToString & """>" & s & "</td>"
        TdCHighlightB = Out
    End Function
    Public Function TDCHighlightC(s As String, bold As Boolean, fg As Color, bg As Color, Cspan As Integer, Rspan As Integer) As String
        Dim Out As String
        Dim colorBG As String
        Dim colorFG As String
        s = s
        ' ColorTranslator.ToHtml gives a known color's name or a "#RRGGBB" string, which fits
        ' directly into the inline style.
        colorBG = ColorTranslator.ToHtml(bg)
        colorFG = ColorTranslator.ToHtml(fg)
        If bold Then s = "<b>" & s & "</b>"
        ' Both colspan and rowspan are always written, with no check for zero.
        Out = "<td style=""background-color:" & colorBG & ";color:" & colorFG & """ colspan=""" & Cspan.ToString & """ rowspan=""" & Rspan.ToString & """>" & s & "</td>"
        TDCHighlightC = Out
    End Function
    Public Function TdLeft(s As String, Cspan As Short, Optional Rspan As Short = 0, Optional Clss As String = "left") As String
        Dim cl As String = ""
        ' The class name is trimmed before matching. Any name outside the four listed ones gives
        ' no class attribute at all, rather than the default 'left'.
        Select Case Clss.Trim
            Case "left" : cl = " class='left'"
            Case "small" : cl = " class='small'"
            Case "black" : cl = " class='black'"
            Case "extra" : cl = " class='extra'"
        End Select
        If Cspan = 0 And Rspan = 0 Then
            TdLeft = "<td" & cl & ">" & s & "</td>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            TdLeft = "<td" & cl & " colspan='" & Cspan.ToString & "'>" & s & "</td>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            TdLeft = "<td" & cl & " rowspan='" & Rspan.ToString & "'>" & s & "</td>"
        Else
            TdLeft = "<td" & cl & " colspan='" & Cspan.ToString & "' rowspan='" & Rspan.ToString & "'>" & s & "</td>"
        End If
    End Function
    Public Function ConvertIntToCount(x As Short) As String
        ' The result is "a-b" where a = (x-1)\3 and b = (x-1) Mod 3. For example, 8 gives 7, which
        ' is 2*3+1, so the result is "2-1". Values outside 1 to 12 give "err".
        Select Case x
            Case 1 : Return "0-0"
            Case 2 : Return "0-1"
            Case 3 : Return "0-2"
            Case 4 : Return "1-0"
            Case 5 : Return "1-1"
            Case 6 : Return "1-2"
            Case 7 : Return "2-0"
            Case 8 : Return "2-1"
            Case 9 : Return "2-2"
            Case 10 : Return "3-0"
            Case 11 : Return "3-1"
            Case 12 : Return "3-2"
            Case Else : Return "err"
        End Select
    End Function
#End Region
#Region "Conditions"
    Public Function CalculateTempHi(THi As Short, TLo As Short, StadiumRoof As Short) As String
        Dim temptemp As Single
        Dim avgDaily As Single
        Dim retVal As Short
        Dim hido As String = ""
        ' temptemp is half the daily range, so the tested expression reduces to 190 - 2*THi + TLo.
        ' For example, THi=80 and TLo=60 give 90, so the result is "90". THi=70 and TLo=60 give
        ' 110, which fails the test and becomes "---".
        avgDaily = (THi + TLo) / 2
        temptemp = THi - avgDaily
        If (100 - ((THi + (temptemp * 2)) - 90)) < 100 Then
            retVal = Int(100 - ((THi + (temptemp * 2)) - 90) + 0.5)
        Else
            retVal = 0
        End If
        ' StadiumRoof 1 or 2 forces 0, which displays as "---".
        If StadiumRoof = 1 Or StadiumRoof = 2 Then
            retVal = 0
        End If
        ' The upper clamp is 99, so the later ">= 100" branch does not change the outcome here.
        If retVal > 99 Then retVal = 99
        If retVal < 0 Then retVal = 0
        If retVal = 0 Or THi = 0 Then
            hido = "---"
        ElseIf retVal >= 100 Then
            hido = "---"
        Else
            hido = retVal.ToString
        End If
        Return hido
    End Function
    Public Function CalculateTempLo(THi As Short, TLo As Short, StadiumRoof As Short) As String
        Dim temptemp As Single
        Dim avgDaily As Single
        Dim retVal As Short
        Dim lody As String = ""
        ' Here temptemp is minus half the range, so the tested expression is 32 + THi - 2*TLo, and
        ' 1 is subtracted after that. For example, THi=40 and TLo=20 give 32 and then 31. THi=80
        ' and TLo=60 give -8, which becomes "---".
        avgDaily = (THi + TLo) / 2
        temptemp = TLo - avgDaily
        If (-(TLo + (temptemp * 2) - 32)) > 0 Then
            retVal = Int(-(TLo + (temptemp * 2) - 32) - 1)
        Else
            retVal = 0
        End If
        If StadiumRoof = 1 Or StadiumRoof = 2 Then
            retVal = 0
        End If
        ' A clamped value of exactly 100 displays as "---", not "100".
        If retVal > 100 Then retVal = 100
        If retVal < 0 Then retVal = 0
        If retVal = 0 Or TLo = 0 Then
            lody = "---"
        ElseIf retVal >= 100 Then
            lody = "---"
        Else
            lody = retVal.ToString
        End If
        Return lody
    End Function
    Public Function CalculateWindIn(Windy As Short, StadiumRoof As Short) As String
        Dim retVal As Short
        Dim ini As String = ""
        If StadiumRoof = 0 Then
            ' 2*Windy-5 halved and then rounded is Windy-2, so roof 0 gives Windy-3. For example,
            ' Windy=10 gives 7. Roof 1 halves again, so Windy=10 gives Int(3.75), which is 3. Any
            ' other roof code gives "---".
            retVal = Int(((Windy + (Windy - 5)) / 2) + 0.5) - 1
        ElseIf StadiumRoof = 1 Then
            retVal = Int((((Windy + (Windy - 5)) / 2 - 1) / 2) + 0.5)
        Else
            retVal = 0
        End If

        If retVal > 100 Then retVal = 100
        If retVal < 0 Then retVal = 0
        If retVal = 0 Or Windy = 0 Then
            ini = "---"
        ElseIf retVal >= 100 Then
            ini = "---"
        Else
            ini = retVal.ToString
        End If
        Return ini
    End Function
    Public Function CalculateWindOut(Windy As Short, StadiumRoof As Short) As String
        Dim retVal As Short
        Dim outi As String = ""
        If StadiumRoof = 0 Then
            ' Roof 0 gives 102-Windy, so Windy=10 gives 92. Windy of 1 or 2 reaches 100 after
            ' clamping and displays "---". Roof 1 gives 100-Int((Windy-2.5)/2+0.5), so Windy=10
            ' gives 96.
            retVal = 100 - Int(((Windy + (Windy - 5)) / 2) + 0.5)
        ElseIf StadiumRoof = 1 Then
            retVal = 100 - Int((((Windy + (Windy - 5)) / 2) / 2) + 0.5)
        Else
            retVal = 0
        End If

        If retVal > 100 Then retVal = 100
        If retVal < 0 Then retVal = 0
        If retVal = 0 Or Windy = 0 Then
            outi = "---"
        ElseIf retVal >= 100 Then
            outi = "---"
        Else
            outi = retVal.ToString
        End If
        Return outi
    End Function
    Public Function CalculateRain(Rain As Short, StadiumRoof As Short) As String
        Dim retVal As Short
        Dim hacker As String = ""
        ' The test expression equals Rain*0.0125, so Rain below 80 gives "---". For example,
        ' Rain=800 gives Int(10/30*100+0.5)-1, which is 32, and Rain=80 gives 2.
        If ((Rain / 100) / 0.2 * 0.25) >= 1 Then
            retVal = Int((Rain / 100) / 0.2 * 0.25 / 30 * 100 + 0.5) - 1
        Else
            retVal = 0
        End If
        ' StadiumRoof 1 or 2 zeroes the result regardless of rain.
        If StadiumRoof = 1 Or StadiumRoof = 2 Then retVal = 0
        If retVal > 100 Then retVal = 100
        If retVal < 0 Then retVal = 0
        If retVal = 0 Or Rain = 0 Then
            hacker = "---"
        ElseIf retVal >= 100 Then
            hacker = "---"
        Else
            hacker = retVal.ToString
        End If
        Return hacker
    End Function
#End Region
#Region "Standings"
    ''' <summary>
    ''' Skor needs at least two elements, with visitor in 0 and home in 1. Values are added onto
    ''' what is already there, so calling this twice without resetting doubles the totals.
    ''' </summary>
    Public Sub FindScore(ByRef Skor() As Integer)
        ' Each pass re-reads the VIS and HOM nodes and passes the text, 50 and the index s to
        ' TildaParser. Val turns a non-numeric result into 0, so that entry adds nothing.
        For s As Short = 1 To 50
            Skor(0) += Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/VIS").InnerText.Trim, 50, s))
            Skor(1) += Val(TildaParser(xmlStats.SelectSingleNode("/STATSDATA/SCORE/HOM").InnerText.Trim, 50, s))
        Next
    End Sub
#End Region
End Module
