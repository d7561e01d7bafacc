Partial Module stuff

    ' A double quote, used by HTMLStandings to quote attribute values.
    Private Const Q As String = """"

    ''' <summary>
    ''' "first last" for player x, "" for no player.
    ''' </summary>
    Function ExtractName(ByVal x As Short) As String
        If x = 0 Then Return ""
        Return ExtractFirstName(x) & " " & ExtractLastName(x)
    End Function

    ''' <summary>
    ''' The picked pieces of player x: last name, first name, bats, throws and the nine position
    ''' ratings (P to RF). With bHtml each piece is a table cell, otherwise the pieces are joined
    ''' by a space.
    ''' </summary>
    Function ExtractName2(ByVal x As Short, ByVal bLast As Boolean, ByVal bFirst As Boolean, ByVal bBats As Boolean, ByVal bThrows As Boolean, ByVal bPos As Boolean, ByVal bHtml As Boolean) As String
        Dim pieces As New List(Of String)
        Dim i, r As Short

        If x = 0 Then Return ""
        If bLast Then pieces.Add(ExtractLastName(x))
        If bFirst Then pieces.Add(ExtractFirstName(x))
        If bBats Then pieces.Add(ExtractBatterHand(x))
        If bThrows Then pieces.Add(ExtractThrowing(x))
        If bPos Then
            For i = 1 To 9
                r = FindPos(x, i.ToString)
                If r > 0 Then
                    pieces.Add(r.ToString)
                Else
                    pieces.Add("")
                End If
            Next
        End If

        If bHtml Then
            Dim s As String = ""
            For Each p As String In pieces
                s &= Td(p, 0)
            Next
            Return s
        End If
        Return String.Join(" ", pieces)
    End Function

    ''' <summary>
    ''' Black or White, whichever reads better on bg.
    ''' </summary>
    Public Sub IdealTextColor(ByVal bg As Color, ByRef fg As Color)
        If bg.R * 0.299 + bg.G * 0.587 + bg.B * 0.114 > 140 Then
            fg = Color.Black
        Else
            fg = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Sets the active roster of team Tm automatically (as frmDraft's UpdateActiveRosterAuto):
    ''' healthy players in the team's lineups or rotation first, then the best of the rest by
    ''' games at each position group until the shares of the team's optionDress (pitchers 48%,
    ''' catchers 8%, infielders 24%, outfielders 20%) are met. Injury and roster-limit notes are
    ''' added to txt. Saves the league file.
    ''' </summary>
    Public Sub UpdateActiveRosterAutoGlobal(ByVal Tm As Short, ByVal pb As ToolStripProgressBar, ByRef txt As String)
        Dim ActiveRoster(100) As String
        Dim RosterNums(100) As Short
        Dim PlayerCount(4) As Short
        Dim j, PlayerID, Pos, Slot As Short
        Dim Retro As String
        Dim Drs As Short = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]").Attributes("optionDress").InnerText.Trim)

        For j = 1 To 100
            ActiveRoster(j) = "N"
            RosterNums(j) = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]").InnerText.Trim))
        Next j

        For j = 1 To 100
            PlayerID = RosterNums(j)
            If PlayerID <> 0 Then
                If xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerID & "]").Attributes("status1").InnerText.Trim = "N" Then
                    ' Lineup slots and rotation entries hold the player's retro code.
                    Retro = ExtractRetro(PlayerID)
                    For Pos = 1 To 10
                        For Slot = 1 To 9
                            If Retro = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/LINEUPS/LINEUP[" & Pos & "]/SLOT[" & Slot & "]").InnerText.Trim Then
                                ActiveRoster(j) = "Y"
                                Exit For
                            End If
                        Next Slot
                        If ActiveRoster(j) = "Y" Then Exit For
                    Next Pos
                    For Pos = 1 To 20
                        If Pos <= 5 Or Pos >= 10 Then
                            If Retro = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & Pos & "]").InnerText.Trim Then
                                ActiveRoster(j) = "Y"
                                Exit For
                            End If
                        End If
                    Next Pos
                Else
                    txt = txt & ExtractLastName(PlayerID) & " is injured for " _
                    & xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerID & "]").Attributes("status" & LeagueCurrentRecord).InnerText.Trim & " games." & vbCrLf
                End If
            End If
        Next j

        CountActiveRoster(Tm, RosterNums, ActiveRoster, PlayerCount, Drs, txt)

        If PlayerCount(1) < Int(0.48 * Drs + 0.5) Then SuggestActiveRoster(1, Int(0.48 * Drs + 0.5), RosterNums, ActiveRoster, PlayerCount)
        If PlayerCount(2) < Int(0.08 * Drs + 0.5) Then SuggestActiveRoster(2, Int(0.08 * Drs + 0.5), RosterNums, ActiveRoster, PlayerCount)
        If PlayerCount(3) < Int(0.24 * Drs + 0.5) Then SuggestActiveRoster(3, Int(0.24 * Drs + 0.5), RosterNums, ActiveRoster, PlayerCount)
        If PlayerCount(4) < Int(0.2 * Drs + 0.5) Then SuggestActiveRoster(4, Int(0.2 * Drs + 0.5), RosterNums, ActiveRoster, PlayerCount)

        CountActiveRoster(Tm, RosterNums, ActiveRoster, PlayerCount, Drs, txt)

        For j = 1 To 100
            CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & j & "]"), Xml.XmlElement).SetAttribute("active", ActiveRoster(j))
        Next j
        SaveBBFile(xmlBB, BBFile)
    End Sub

    ' Counts the active players by the group (1 P, 2 C, 3 IF, 4 OF) where each has the most games;
    ' PlayerCount(0) is the total. As frmDraft's CheckCountAuto.
    Private Sub CountActiveRoster(ByVal Tm As Short, ByVal RosterNums() As Short, ByVal ActiveRoster() As String, ByVal PlayerCount() As Short, ByVal Drs As Short, ByRef txt As String)
        Dim wcounts(9) As Short
        Dim q, i, y, High, HighNum As Short

        For q = 0 To 4
            PlayerCount(q) = 0
        Next
        For q = 1 To 100
            y = RosterNums(q)
            If ActiveRoster(q) = "Y" And y <> 0 Then
                For i = 1 To 9
                    wcounts(i) = 0
                    If FindPos(y, i.ToString) > 0 Then wcounts(i) = CShort(Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y & "]/FIELD/POS[" & i & "]").InnerText.Trim, 12, 1)))
                Next
                High = 0 : HighNum = 0
                For i = 1 To 9
                    If wcounts(i) > High Then
                        High = wcounts(i)
                        HighNum = i
                    End If
                Next
                PlayerCount(0) += 1
                Select Case HighNum
                    Case 1
                        PlayerCount(1) += 1
                    Case 2
                        PlayerCount(2) += 1
                    Case 3, 4, 5, 6
                        PlayerCount(3) += 1
                    Case Else
                        PlayerCount(4) += 1
                End Select
            End If
        Next q
        If PlayerCount(0) > Drs Then txt &= TeamInitials(Tm) & " exceeds roster limit of " & Drs.ToString & " (" & PlayerCount(0).ToString & ")" & vbCrLf
    End Sub

    ' Makes inactive players of group grp active, most games at the group's positions first,
    ' until the group holds trgt players. As frmDraft's CheckSuggestAuto.
    Private Sub SuggestActiveRoster(ByVal grp As Short, ByVal trgt As Short, ByVal RosterNums() As Short, ByVal ActiveRoster() As String, ByVal PlayerCount() As Short)
        Dim startposition, stopposition, j, gnum, gtemp, subTotal, poslevel As Short

        Select Case grp
            Case 1
                startposition = 1 : stopposition = 1
            Case 2
                startposition = 2 : stopposition = 2
            Case 3
                startposition = 3 : stopposition = 6
            Case 4
                startposition = 7 : stopposition = 9
        End Select
        Do While PlayerCount(grp) < trgt And poslevel <= 100
            poslevel += 1
            gnum = 0
            subTotal = 0
            For q As Short = 1 To 100
                If RosterNums(q) <> 0 And ActiveRoster(q) = "N" Then
                    For j = startposition To stopposition
                        If FindPos(RosterNums(q), j.ToString) > 0 Then
                            gtemp = CShort(Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & RosterNums(q) & "]/FIELD/POS[" & j & "]").InnerText.Trim, 12, 1)))
                            If gtemp > subTotal Then
                                gnum = q
                                subTotal = gtemp
                            End If
                        End If
                    Next
                End If
            Next q
            If gnum <> 0 Then
                ActiveRoster(gnum) = "Y"
                PlayerCount(grp) += 1
                PlayerCount(0) += 1
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Clears the season stats: every team, player and league total back to zero.
    ''' </summary>
    Public Sub ResetStats(ByVal tb As ToolStripTextBox, ByVal pb As ToolStripProgressBar, ByVal SaveHere As Boolean)
        Dim zeros As String = ""
        Dim streak As String = ""
        Dim i As Short
        Dim statsData, teamData, team, el As Xml.XmlElement

        For i = 0 To 400
            zeros &= "0~"
        Next
        For i = 0 To 10
            streak &= "0~"
        Next

        tb.Text = "Resetting stats"
        statsData = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA")
        If statsData Is Nothing Then
            statsData = xmlBB.CreateElement("STATSDATA")
            statsData.SetAttribute("notes", "")
            xmlBB.DocumentElement.AppendChild(statsData)
        End If
        statsData.RemoveAll()
        statsData.SetAttribute("notes", "")

        teamData = xmlBB.CreateElement("TEAMDATA")
        statsData.AppendChild(teamData)
        For i = 1 To 80
            team = xmlBB.CreateElement("TEAM")
            team.SetAttribute("num", i.ToString)
            team.SetAttribute("name", "")
            team.SetAttribute("teaminitials", "")
            team.SetAttribute("streak", streak)
            team.SetAttribute("lastcompiled", "1")
            el = xmlBB.CreateElement("STATS")
            el.InnerText = zeros
            team.AppendChild(el)
            teamData.AppendChild(team)
        Next

        statsData.AppendChild(xmlBB.CreateElement("PLAYERDATA"))
        pb.Value = 0
        pb.Maximum = Math.Max(CInt(PlayerLast), 1)
        For i = 1 To PlayerLast
            Application.DoEvents()
            pb.Value = i
            CreatePlayerStatEntry(i)
        Next

        el = xmlBB.CreateElement("LGDATA")
        el.AppendChild(xmlBB.CreateElement("STATS"))
        el.FirstChild.InnerText = zeros
        statsData.AppendChild(el)

        If SaveHere Then SaveBBFile(xmlBB, BBFile)
        pb.Value = 0
        tb.Text = "Stats reset"
    End Sub

    ''' <summary>
    ''' Rests every player of every team: fatigue 0 and status "N" (as frmMedical's Rest Marked
    ''' does for the ticked players of one team).
    ''' </summary>
    Public Sub RestAllPlayers(ByVal pb As ToolStripProgressBar)
        Dim tm, slot, p As Short
        Dim xelePlayer As Xml.XmlElement

        pb.Value = 0
        pb.Maximum = 80
        For tm = 1 To 80
            Application.DoEvents()
            pb.Value = tm
            For slot = 1 To 100
                xelePlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & tm & "]/PLAYERS/PLAYER[" & slot & "]")
                p = Val(xelePlayer.InnerText.Trim)
                If p = 0 Then Continue For
                xelePlayer.SetAttribute("fatigue", "0")
                xelePlayer = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]")
                xelePlayer.SetAttribute("status" & LeagueCurrentRecord, "N")
            Next
        Next
        SaveBBFile(xmlBB, BBFile)
        pb.Value = 0
    End Sub

    ''' <summary>
    ''' Sets the active roster of every team automatically (ResetOriginalRosters leaves every
    ''' player inactive).
    ''' </summary>
    Public Sub ResetRosters(ByVal pb As ToolStripProgressBar)
        Dim txt As String = ""

        pb.Value = 0
        pb.Maximum = 80
        For i As Short = 1 To 80
            Application.DoEvents()
            pb.Value = i
            If xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/TEAMINITIALS").InnerText.Trim <> "" Then UpdateActiveRosterAutoGlobal(i, pb, txt)
        Next
        pb.Value = 0
    End Sub

    ''' <summary>
    ''' Brings league file doc up to the current layout and saves it to path: adds the
    ''' team and league STATS nodes (PITCH 1-3, HIT 1-3, FIELD 1-10, 81 fields each) that the
    ''' importer, the league stats and the coach read, and each team's FGKOLOR@alt and
    ''' optionInningsDoubleHeader (its optionInn) that the board reads, where they are missing.
    ''' </summary>
    Public Sub UpdateBBFile(ByVal doc As Xml.XmlDocument, ByVal path As String, ByVal tb As ToolStripTextBox, ByVal pb As ToolStripProgressBar)
        Dim blank As String = ""
        Dim i As Short

        For i = 0 To 80
            blank &= "0~"
        Next
        tb.Text = "Updating " & path
        pb.Value = 0
        pb.Maximum = 83
        For i = 1 To 80
            pb.Value = i
            Dim team As Xml.XmlElement = doc.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]")
            AddStatsNodes(doc, team, 1, blank)
            If team Is Nothing Then Continue For
            ' The board reads FGKOLOR@alt and the double-header innings of every team.
            If Not team.HasAttribute("optionInningsDoubleHeader") Then team.SetAttribute("optionInningsDoubleHeader", team.GetAttribute("optionInn"))
            Dim fg As Xml.XmlElement = team.SelectSingleNode("FGKOLOR")
            If fg IsNot Nothing AndAlso Not fg.HasAttribute("alt") Then fg.SetAttribute("alt", "")
        Next
        For i = 1 To 3
            pb.Value = 80 + i
            AddStatsNodes(doc, doc.SelectSingleNode("/LEAGUEDATA/LEAGUE"), i, blank)
        Next
        doc.Save(path)
        pb.Value = 0
        tb.Text = path
    End Sub

    ' Adds parent/STATS[n] and its PITCH[1..3], HIT[1..3] and FIELD[1..10] where missing.
    Private Sub AddStatsNodes(ByVal doc As Xml.XmlDocument, ByVal parent As Xml.XmlNode, ByVal n As Short, ByVal blank As String)
        Dim stats As Xml.XmlNode
        Dim el As Xml.XmlElement

        If parent Is Nothing Then Exit Sub
        stats = parent.SelectSingleNode("STATS[" & n & "]")
        Do While stats Is Nothing
            parent.AppendChild(doc.CreateElement("STATS"))
            stats = parent.SelectSingleNode("STATS[" & n & "]")
        Loop
        For Each kind As String In {"PITCH", "HIT", "FIELD"}
            Dim last As Short = If(kind = "FIELD", 10, 3)
            Do While stats.SelectNodes(kind).Count < last
                el = doc.CreateElement(kind)
                el.InnerText = blank
                stats.AppendChild(el)
            Loop
        Next
    End Sub

End Module
