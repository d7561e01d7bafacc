Partial Module stuff

    ''' <summary>
    ''' A special character by code: "D" is the degree sign written after a temperature.
    ''' </summary>
    Function KarW(ByVal code As String) As String
        Select Case code
            Case "D"
                Return ChrW(176)
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' The ordinal of n in words: 1 "first", 2 "second", 21 "twenty-first", 100 "one hundredth".
    ''' </summary>
    Function NumToWord(ByVal n As Integer) As String
        Dim ones() As String = {"", "one", "two", "three", "four", "five", "six", "seven", "eight", "nine", "ten", "eleven", "twelve",
            "thirteen", "fourteen", "fifteen", "sixteen", "seventeen", "eighteen", "nineteen"}
        Dim onesTh() As String = {"", "first", "second", "third", "fourth", "fifth", "sixth", "seventh", "eighth", "ninth", "tenth", "eleventh",
            "twelfth", "thirteenth", "fourteenth", "fifteenth", "sixteenth", "seventeenth", "eighteenth", "nineteenth"}
        Dim tens() As String = {"", "", "twenty", "thirty", "forty", "fifty", "sixty", "seventy", "eighty", "ninety"}
        Dim tensTh() As String = {"", "", "twentieth", "thirtieth", "fortieth", "fiftieth", "sixtieth", "seventieth", "eightieth", "ninetieth"}
        Dim w As String = ""
        Dim r As Integer

        If n <= 0 Then Return n.ToString
        If n >= 1000 Then
            w = NumToCardinal(n \ 1000) & " thousand"
            n = n Mod 1000
            If n = 0 Then Return w & "th"
            w &= " "
        End If
        If n >= 100 Then
            w &= ones(n \ 100) & " hundred"
            n = n Mod 100
            If n = 0 Then Return w & "th"
            w &= " "
        End If
        If n < 20 Then Return w & onesTh(n)
        r = n Mod 10
        If r = 0 Then Return w & tensTh(n \ 10)
        Return w & tens(n \ 10) & "-" & onesTh(r)
    End Function

    ''' <summary>
    ''' n (1-999) in words: 21 "twenty-one", 300 "three hundred".
    ''' </summary>
    Private Function NumToCardinal(ByVal n As Integer) As String
        Dim ones() As String = {"", "one", "two", "three", "four", "five", "six", "seven", "eight", "nine", "ten", "eleven", "twelve",
            "thirteen", "fourteen", "fifteen", "sixteen", "seventeen", "eighteen", "nineteen"}
        Dim tens() As String = {"", "", "twenty", "thirty", "forty", "fifty", "sixty", "seventy", "eighty", "ninety"}
        Dim w As String = ""
        If n >= 100 Then
            w = ones(n \ 100) & " hundred"
            n = n Mod 100
            If n = 0 Then Return w
            w &= " "
        End If
        If n < 20 Then Return w & ones(n)
        If n Mod 10 = 0 Then Return w & tens(n \ 10)
        Return w & tens(n \ 10) & "-" & ones(n Mod 10)
    End Function

    ''' <summary>
    ''' True when the player was given two cards in the player editor (PLAYERDATA/PLAYER[x]
    ''' @create2cards = "Y"); False when the attribute is missing or x is 0.
    ''' </summary>
    Function ExtractCreate2Cards(ByVal x As Short) As Boolean
        If x = 0 Then Return False
        Dim e As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]")
        Return e.GetAttribute("create2cards").Trim = "Y"
    End Function

    ''' <summary>
    ''' Fills row VH of rst (1 the visitor, 2 home) from column 1 with the team's active players
    ''' whose status1 is N, and lists the active players who are out in tb, the same rule as
    ''' frmGameOptions.CheckEligible.
    ''' </summary>
    Sub CheckEligibleNew(ByVal VH As Short, ByVal tb As TextBox, ByVal rst(,) As Short)
        Dim ActiveStat As String = ""
        Dim idnum As Short
        Dim Status As String
        Dim Player As Short
        Dim PlayersActive As Short = 0
        Dim Team As Short
        Dim ele As XmlElement

        If VH = 1 Then
            Team = Visitor
        Else
            Team = Home
        End If

        tb.Clear()

        For Player = 1 To 100
            ' Val gives 0 for empty text, so blank roster slots are skipped.
            idnum = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/PLAYERS/PLAYER[" & Player & "]").InnerText.Trim)
            Try
                ActiveStat = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Team & "]/PLAYERS/PLAYER[" & Player & "]").Attributes("active").InnerText.Trim
            Catch ex As Exception
                idnum = 0
            End Try

            If idnum <> 0 And ActiveStat = "Y" Then
                ele = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & idnum & "]")
                Status = ele.GetAttribute("status1").Trim
                If Status = "N" Then
                    PlayersActive += 1
                    rst(VH, PlayersActive) = idnum
                Else
                    ' S reads " for the season"; G3 reads " for 3 more games".
                    Select Case Mid(Status, 1, 1)
                        Case "S"
                            Status = " for the season"
                        Case "G"
                            Status = " for " & Mid(Status, 2) & " more games"
                    End Select
                    tb.Text = tb.Text & ExtractFirstName(idnum) & " " & ExtractLastName(idnum) & " out " & Status & vbNewLine
                End If
            End If
        Next
    End Sub

End Module
