' Moves statistics between Integer arrays and number strings in the xmlBB and xmlStats XML
' documents, where each value is followed by "~". PutStat writes arrays into xmlBB. GetStat reads
' them back, and as a side effect it creates any missing TOTAL and per-team nodes filled with
' zeros. GetStatSeasonSoFar reads from xmlStats, and GetStatActual reads the split rows under a
' player's HIT or PITCH node. The writer and the readers must agree on the slot count: 401 for
' season rows and 81 for split rows. Player indexes are 1-based XPath positions, so a player index
' of zero or less ends each method early.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Xml
Partial Module stuff
    ''' <summary>
    ''' Writes Statz as the overall row and Statz2 as the per-team row, the two rows that GetStat
    ''' fills. Both arrays need at least 401 elements.
    ''' </summary>
    Public Sub PutStat(ByVal teamStats As Boolean, ByVal p As Short, ByVal Statz() As Integer, ByVal Statz2() As Integer, ByVal ThisTeam As String)
        Dim i As Short
        Dim ndE As XmlElement
        Dim ndE2 As XmlElement
        Dim MyStringStats As String = ""
        Dim MyStringStats2 As String = ""
        Dim Renamed As String = ""
        If p <= 0 Then Exit Sub
        ' Builds one field per slot from 0 to 400, each ending in "~". For example, the values 12
        ' and 7 give "12~7~..." with 399 more fields after them.
        For i = 0 To 400
            MyStringStats = MyStringStats & Statz(i).ToString.Trim & "~"
            MyStringStats2 = MyStringStats2 & Statz2(i).ToString.Trim & "~"
        Next i
        ' A team row is stored as the text of TEAM[p]/STATS. The node is written without a null
        ' check.
        If teamStats Then
            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & p & "]/STATS")
            ndE.InnerText = MyStringStats
        Else
            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/TOTAL")
            ' If the player has no TOTAL child yet, one is appended and then selected again so
            ' that its text can be set.
            If Not ndE Is Nothing Then
                ndE.InnerText = MyStringStats
            Else
                ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                ndE.AppendChild(xmlBB.CreateElement("TOTAL"))
                ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/TOTAL")
                ndE.InnerText = MyStringStats
            End If
            ndE2 = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
            ' "0" marks a player with no team attribute. When it stays "0", or when ThisTeam is
            ' empty, no per-team row is written.
            Renamed = "0"
            If ndE2.HasAttribute("team") Then Renamed = ndE2.GetAttribute("team").Trim
            ' The per-team row is stored in a child element named after the team, so the team text
            ' must be a valid XML element name or CreateElement throws.
            If Not (Renamed = "0") And Not (ThisTeam = "") Then 'this stuff is for doing the for team stats here.  (by team statistics for each team the player has played for).  
                If Renamed = ThisTeam Then
                    ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                    If Not ndE Is Nothing Then
                        ndE.InnerText = MyStringStats2
                    Else
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                        ndE.AppendChild(xmlBB.CreateElement(Renamed))
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                        ndE.InnerText = MyStringStats2
                    End If
                Else 'set when selecting a new team.   can only be one team.  rename this team.
                    ' When the player has changed teams, the team attribute is pointed at ThisTeam
                    ' first. The row is then written to the ThisTeam child, and the child for the
                    ' old team is left in place.
                    ndE2 = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                    ndE2.SetAttribute("team", ThisTeam)
                    Renamed = ThisTeam
                    ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                    If Not ndE Is Nothing Then
                        ndE.InnerText = MyStringStats2
                    Else
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                        ndE.AppendChild(xmlBB.CreateElement(Renamed))
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                        ndE.InnerText = MyStringStats2
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads a season row from the xmlStats document into Statz. The row comes from a team's stats
    ''' attribute, or from the stats attribute of the PLAYERS entry whose text equals p. If the row
    ''' is missing, Statz is left unchanged.
    ''' </summary>
    Public Sub GetStatSeasonSoFar(ByVal TeamStats As Boolean, ByVal Tm As Short, ByVal p As Short, ByVal Statz() As Integer)
        Dim i As Short
        Dim k As Short
        Dim NewChar As Short
        Dim tempi As Integer
        Dim ndE As XmlElement
        Dim Total As String = ""
        Dim DefaultString As String = ""
        ' The p check applies only to player rows. For team rows, only Tm selects the node.
        If TeamStats = False And p <= 0 Then Exit Sub
        For i = 0 To 400
            DefaultString = DefaultString & "0~"
        Next i
        If TeamStats Then
            ndE = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]")
            If ndE.HasAttribute("stats") = False Then Exit Sub
            Total = ndE.GetAttribute("stats").Trim()
        Else
            Dim ptemp As Short
            i = 0
            ' Scans the PLAYERS children of team Tm in order until one has text whose value is p.
            ' The scan stops at the first missing position, which leaves ptemp at 0 if there is no
            ' match.
            Do
                i = i + 1
                ndE = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/PLAYERS[" & i & "]")
                If ndE Is Nothing Then Exit Do
                If Val(ndE.InnerText.Trim) = p Then
                    ptemp = i
                    Exit Do
                End If
            Loop
            If ptemp = 0 Then Exit Sub
            ndE = xmlStats.SelectSingleNode("/STATSDATA/TEAMDATA[" & Tm & "]/PLAYERS[" & ptemp & "]")
            If ndE.HasAttribute("stats") Then Total = ndE.GetAttribute("stats").Trim()
        End If
        ' k counts characters since the last "~", and tempi is the offset where the current field
        ' begins. For "12~7~", the first "~" is at k=3, so Mid(Total,1,2) gives 12 and tempi
        ' becomes 3. The next "~" is at k=2, so Mid(Total,4,1) gives 7.
        tempi = 0
        NewChar = -1
        Do
            Try
                k = k + 1
                ' Any text after the last "~" is ignored, because a field is only read when its
                ' terminating "~" is found.
                If tempi + k > Len(Total) Then Exit Do
                If Mid(Total, tempi + k, 1) = "~" Then
                    NewChar = NewChar + 1
                    Statz(NewChar) = CInt(Mid(Total, tempi + 1, k - 1))
                    tempi = tempi + k
                    k = 0
                End If
            Catch ex As Exception
                ' Parsing stops at the first field that fails to convert, such as an empty field
                ' in "~~", or at an index past the end of Statz. Slots filled before that point
                ' keep their values.
                k = -1
            End Try
        Loop Until NewChar = 400 Or k = -1
    End Sub
    ''' <summary>
    ''' Reads the overall row into Statz. For players with a team attribute, it also reads the
    ''' per-team row into Statz2. Along the way it can add TOTAL and team child elements and change
    ''' the team attribute, so a read also modifies xmlBB.
    ''' </summary>
    Public Sub GetStat(ByVal teamStats As Boolean, ByVal p As Short, ByVal Statz() As Integer, ByVal Statz2() As Integer, Optional ByVal ThisTeam As String = "")
        Dim i As Short
        Dim tempi As Integer
        Dim Finished As Short
        Dim ndE As XmlElement
        Dim Total As String = ""
        Dim DefaultString As String = ""
        Dim Renamed As String = ""
        If p <= 0 Then Exit Sub
        ' DefaultString starts as 401 zero fields. It is used to seed new nodes, and it is then
        ' replaced by the per-team row whenever one exists.
        For tempi = 0 To 400
            DefaultString = DefaultString & "0~"
        Next tempi
        Total = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        If teamStats Then
            Total = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & p & "]/STATS").InnerText.Trim
        Else
            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
            Renamed = "0"
            If ndE.HasAttribute("team") = True Then
                Renamed = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]").Attributes("team").InnerText.Trim
            End If
                ' A player without a TOTAL child gets one seeded with zeros, so Total always holds
                ' a full row of 401 fields.
                ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/TOTAL")
                If ndE Is Nothing Then
                    ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                    ndE.AppendChild(xmlBB.CreateElement("TOTAL"))
                    ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/TOTAL")
                    ndE.InnerText = DefaultString
                    Total = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/TOTAL").InnerText.Trim
                Else
                    Total = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/TOTAL").InnerText.Trim
                End If
                'this stuff is for doing the for team stats here.  (by team statistics for each team the player has played for).  
                If Not (Renamed = "0") And Not (ThisTeam = "") Then
                    ' Mirrors the per-team logic in PutStat. When the team child exists, its text
                    ' becomes the source for Statz2; otherwise, the child is created with zeros.
                    If Renamed = ThisTeam Then
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                        If Not ndE Is Nothing Then
                            DefaultString = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed).InnerText.Trim
                        Else
                            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                            ndE.AppendChild(xmlBB.CreateElement(Renamed))
                            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                            ndE.InnerText = DefaultString
                        End If
                    Else 'This is create new stat and set it to the default.   set when selection a new team. can only be one team.
                        ' When the team differs, the attribute is switched to ThisTeam. The
                        ' ThisTeam child is then read if it exists, or else seeded with zeros.
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                        ndE.SetAttribute("team", ThisTeam)
                        Renamed = ThisTeam
                        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                        If Not ndE Is Nothing Then
                            DefaultString = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed).InnerText.Trim
                        Else
                            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
                            ndE.AppendChild(xmlBB.CreateElement(Renamed))
                            ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]/" & Renamed)
                            ndE.InnerText = DefaultString
                        End If
                    End If
                End If
        End If
        ' Uses the same field scan as GetStatSeasonSoFar, with i as the character counter. i
        ' starts at 0 because it is only declared before this point.
        tempi = 0
        Finished = -1
        Do
            Try
                i = i + 1
                If tempi + i > Len(Total) Then Exit Do
                If Mid(Total, tempi + i, 1) = "~" Then
                    Finished = Finished + 1
                    Statz(Finished) = CInt(Mid(Total, tempi + 1, i - 1))
                    tempi = tempi + i
                    i = 0
                End If
            Catch ex As Exception
                i = -1
            End Try
        Loop Until Finished = 400 Or i = -1
        'team stats ect
        If Not Renamed = "0" Then
            ' For team rows, Renamed stays empty rather than "0", so this block also runs and
            ' fills Statz2 with the zero row. For a player whose team attribute is set but who has
            ' no ThisTeam, Statz2 also gets zeros.
            tempi = 0
            Finished = -1
            i = 0
            Do
                Try
                    i = i + 1
                    If tempi + i > Len(DefaultString) Then Exit Do
                    If Mid(DefaultString, tempi + i, 1) = "~" Then
                        Finished = Finished + 1
                        Statz2(Finished) = CInt(Mid(DefaultString, tempi + 1, i - 1))
                        tempi = tempi + i
                        i = 0
                    End If
                Catch ex As Exception
                    i = -1
                End Try
            Loop Until Finished = 400 Or i = -1
        End If
    End Sub
    ''' <summary>
    ''' Reads a player's split row against left or right opponents into Statz, filling slots 0 to
    ''' 80. PHF chooses the HIT or PITCH node. Statz2 is not touched.
    ''' </summary>
    Public Sub GetStatActual(ByVal LeftRight As String, ByVal p As Short, ByVal Statz() As Integer, ByVal Statz2() As Integer, ByVal PHF As String)
        Dim i As Short
        Dim tempi As Integer
        Dim Finished As Short
        Dim ndE As XmlElement
        Dim ndE2 As XmlElement
        Dim ndE3 As XmlElement
        Dim Total As String = ""
        Dim DefaultString As String = ""
        Dim Renamed As String = ""
        Dim Renamed2 As String = ""
        If p <= 0 Then Exit Sub
        Total = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        ndE = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]")
        ' For any PHF other than "Hit" or "Pitch", both nodes stay Nothing, so both strings are
        ' empty and Statz is left unchanged.
        If PHF = "Hit" Then
            ndE2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
            ndE3 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
        ElseIf PHF = "Pitch" Then
            ndE2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsLHB")
            ndE3 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsRHB")
        End If
        If Not ndE2 Is Nothing Then
            Renamed = ndE2.InnerText.Trim
        End If
        If Not ndE3 Is Nothing Then
            Renamed2 = ndE3.InnerText.Trim
        End If
        ' "L" reads the left row and "R" reads the right row. "All" adds the two rows together
        ' slot by slot. Any other value writes nothing.
        Select Case LeftRight
            Case "L"
                tempi = 0
                Finished = -1
                i = 0
                Do
                    Try
                        i = i + 1
                        ' Running past the end of the string leaves the Sub at once. This has the
                        ' same effect as Exit Do, because nothing follows in this case.
                        If tempi + i > Len(Renamed) Then Exit Sub
                        If Mid(Renamed, tempi + i, 1) = "~" Then
                            Finished = Finished + 1
                            Statz(Finished) = CInt(Mid(Renamed, tempi + 1, i - 1))
                            tempi = tempi + i
                            i = 0
                        End If
                    Catch ex As Exception
                        i = -1
                    End Try
                Loop Until Finished = 80 Or i = -1
            Case "R"
                tempi = 0
                Finished = -1
                i = 0
                Do
                    Try
                        i = i + 1
                        If tempi + i > Len(Renamed2) Then Exit Sub
                        If Mid(Renamed2, tempi + i, 1) = "~" Then
                            Finished = Finished + 1
                            Statz(Finished) = CInt(Mid(Renamed2, tempi + 1, i - 1))
                            tempi = tempi + i
                            i = 0
                        End If
                    Catch ex As Exception
                        i = -1
                    End Try
                Loop Until Finished = 80 Or i = -1
            ' The left row is loaded first, so that the right row's values can be added to it in
            ' the loop below.
            Case "All"
                tempi = 0
                Finished = -1
                i = 0
                Do
                    Try
                        i = i + 1
                        If tempi + i > Len(Renamed) Then Exit Do
                        If Mid(Renamed, tempi + i, 1) = "~" Then
                            Finished = Finished + 1
                            Statz(Finished) = CInt(Mid(Renamed, tempi + 1, i - 1))
                            tempi = tempi + i
                            i = 0
                        End If
                    Catch ex As Exception
                        i = -1
                    End Try
                Loop Until Finished = 80 Or i = -1

                ' Slots after the end of the left row keep whatever Statz held before the call,
                ' and the right values are added to those.
                tempi = 0
                Finished = -1
                i = 0
                Do
                    Try
                        i = i + 1
                        If tempi + i > Len(Renamed2) Then Exit Do
                        If Mid(Renamed2, tempi + i, 1) = "~" Then
                            Finished = Finished + 1
                            ' With Option Strict Off, adding an Integer and a String converts the
                            ' string to a number and adds them. For example, a left row of "3~4~"
                            ' and a right row of "1~2~" give Statz(0)=4 and Statz(1)=6.
                            Statz(Finished) = Statz(Finished) + Mid(Renamed2, tempi + 1, i - 1)
                            tempi = tempi + i
                            i = 0
                        End If
                    Catch ex As Exception
                        i = -1
                    End Try
                Loop Until Finished = 80 Or i = -1
        End Select
    End Sub
End Module
