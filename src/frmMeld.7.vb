Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the checkboxes change here. Transfers read CheckedItems.
    ''' </summary>
    Private Sub btnSourcePlayersSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourcePlayersSelectAll.Click
        For Each item As ListViewItem In lstViewSourcePlayers.Items
            item.Checked = True
        Next
    End Sub

    Private Sub btnSourcePlayersSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourcePlayersSelectNone.Click
        For Each item As ListViewItem In lstViewSourcePlayers.Items
            item.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Lists every player of the source file, whatever his team.
    ''' </summary>
    Private Sub btnAllPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllPlayers.Click
        ' A document with no SEASON node counts as "no source file open", and the click is
        ' ignored.
        If xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON") Is Nothing Then Exit Sub

        ' The division buttons go white and this button is highlighted, to show that the list
        ' holds the whole file rather than one division.
        btnSourceDiv1.BackColor = Color.White
        btnSourceDiv2.BackColor = Color.White
        btnSourceDiv3.BackColor = Color.White
        btnSourceDiv4.BackColor = Color.White
        btnSourceDiv5.BackColor = Color.White
        btnSourceDiv6.BackColor = Color.White
        btnSourceDiv7.BackColor = Color.White
        btnSourceDiv8.BackColor = Color.White
        btnAllPlayers.BackColor = Color.SaddleBrown

        Me.Cursor = Cursors.WaitCursor
        ShowSourcePlayers(True)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The returned list of meld numbers is not needed here.
    ''' </summary>
    Private Sub btnTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransfer.Click
        TransferPlayers()
    End Sub

    ''' <summary>
    ''' Transfers the checked players like btnTransfer, then puts each of them on the meld team
    ''' chosen on the Meld File tab, in the first empty roster slot.
    ''' </summary>
    Private Sub btnTransferToTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferToTeam.Click
        Dim MeldNums As List(Of Int16)
        Dim slot As Xml.XmlElement
        Dim xn As Xml.XmlNode

        ' A value below 1 means no meld team has been chosen yet.
        If MeldTeamCurrent < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        ' TransferPlayers has already saved the file. It returns an empty list when either file is
        ' missing or nothing is checked.
        MeldNums = TransferPlayers()
        If MeldNums.Count = 0 Then Exit Sub

        ' Players already on the team, matched by trimmed slot text, are skipped. Each other
        ' player takes the first slot whose text is 0, in document order.
        For Each n As Int16 In MeldNums
            If xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/PLAYERS/PLAYER[normalize-space(text())='" & n.ToString & "']") Is Nothing Then
                slot = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/PLAYERS/PLAYER[normalize-space(text())='0']")
                If slot Is Nothing Then
                    ' Exit For leaves the rest of the players off the team, but those already
                    ' placed are still saved below.
                    tbTxtInfo.Text = "The team roster is full"
                    Exit For
                End If
                slot.InnerText = n.ToString
                ' MeldPlayerCodeList(n) was filled by TransferPlayers for every number it
                ' returned.
                slot.SetAttribute("retro", MeldPlayerCodeList(n))
                slot.SetAttribute("active", "N")
                slot.SetAttribute("fatigue", "0")
                xn = xmlMeld.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CInt(n) & "]")
                ' TransferPlayers marks a new import as "A". Putting the player on a roster
                ' changes that to "N".
                CType(xn, Xml.XmlElement).SetAttribute("status1", "N")
            End If
        Next

        ' This is a second save, holding the roster changes made after TransferPlayers' own save.
        SaveMeldFile()
        ' The count covers every checked player, including those skipped as already on the team or
        ' left off when the roster filled.
        lblTransferInfo.Text = MeldNums.Count.ToString & " players on team " & MeldTeamCurrent.ToString
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies each checked source player that the meld file lacks (by retro id) into the meld
    ''' file, with a STATSDATA entry, and saves it. A new meld file holds one blank player, which
    ''' the first transferred player replaces. Returns the meld number of every checked player.
    ''' </summary>
    Private Function TransferPlayers() As List(Of Int16)
        Dim MeldNums As New List(Of Int16)
        Dim P As Int16
        Dim M As Int16
        Dim I As Int16
        Dim Count As Int16 = 0
        Dim Retro As String
        Dim tempS As String = ""
        Dim NewPlayer As Xml.XmlElement
        Dim OldPlayer As Xml.XmlNode
        Dim StatEntry As Xml.XmlElement
        Dim Total As Xml.XmlElement

        ' Both checks use the same "SEASON node present" test as btnAllPlayers to decide whether a
        ' file is open.
        If xmlMeld.SelectSingleNode("/LEAGUEDATA/SEASON") Is Nothing Then
            tbTxtInfo.Text = "Open or create a meld file, first"
            Return MeldNums
        End If
        If xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON") Is Nothing Then
            tbTxtInfo.Text = "Open a source file, first"
            Return MeldNums
        End If

        ' The meld player list is read again from the document, so a file just created counts too.
        MeldPlayerLast = xmlMeld.SelectNodes("/LEAGUEDATA/PLAYERDATA/PLAYER").Count
        ' MeldPlayerCodeList(I) is the retro id of the I-th PLAYER, and the retro-id lookup below
        ' relies on it.
        For I = 1 To MeldPlayerLast
            MeldPlayerCodeList(I) = ExtractSourceRetro(xmlMeld, I)
        Next

        ' The loop runs 401 times, so a new TOTAL holds 401 "0~" fields.
        For I = 0 To 400
            tempS = tempS & "0~"
        Next

        ' item.Index is the ListView row, which ShowSourcePlayers mapped to a source player
        ' number.
        For Each item As ListViewItem In lstViewSourcePlayers.CheckedItems
            P = SourcePlayerNumberList(item.Index)
            Retro = ExtractSourceRetro(xmlSource, P)

            M = 0
            For I = 1 To MeldPlayerLast
                ' An empty retro id never matches, so a player without one is imported again on
                ' every transfer.
                If Retro <> "" And MeldPlayerCodeList(I) = Retro Then
                    M = I
                    Exit For
                End If
            Next
            If M = 0 Then
                ' ImportNode makes a deep copy owned by xmlMeld. A node from xmlSource cannot be
                ' appended to xmlMeld directly.
                NewPlayer = xmlMeld.ImportNode(xmlSource.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CInt(P) & "]"), True)
                NewPlayer.SetAttribute("status1", "A")

                StatEntry = xmlMeld.CreateElement("STATS")
                StatEntry.SetAttribute("first", NewPlayer.GetAttribute("first"))
                StatEntry.SetAttribute("last", NewPlayer.GetAttribute("last"))
                StatEntry.SetAttribute("retro", NewPlayer.GetAttribute("retro"))
                StatEntry.SetAttribute("team", NewPlayer.GetAttribute("MLB"))
                Total = xmlMeld.CreateElement("TOTAL")
                Total.InnerText = tempS
                StatEntry.AppendChild(Total)

                ' A new file has one player with an empty retro id. The first import replaces it
                ' and its STATS[1], and gets M = 1. The next import is appended as number 2.
                If MeldPlayerLast = 1 And MeldPlayerCodeList(1) = "" Then
                    'replace the blank player of a new file
                    M = 1
                    NewPlayer.SetAttribute("num", "1")
                    StatEntry.SetAttribute("num", "1")
                    OldPlayer = xmlMeld.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[1]")
                    OldPlayer.ParentNode.ReplaceChild(NewPlayer, OldPlayer)
                    OldPlayer = xmlMeld.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[1]")
                    OldPlayer.ParentNode.ReplaceChild(StatEntry, OldPlayer)
                Else
                    ' An appended player gets the next number, matching its new last position in
                    ' PLAYERDATA.
                    MeldPlayerLast += 1
                    M = MeldPlayerLast
                    NewPlayer.SetAttribute("num", M.ToString)
                    StatEntry.SetAttribute("num", M.ToString)
                    xmlMeld.SelectSingleNode("/LEAGUEDATA/PLAYERDATA").AppendChild(NewPlayer)
                    xmlMeld.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA").AppendChild(StatEntry)
                End If
                ' The new id is recorded, so a later checked player with the same retro id finds M
                ' instead of being copied twice.
                MeldPlayerCodeList(M) = Retro
                Count += 1
            End If
            ' A player who was already in the file also returns his M, so btnTransferToTeam can
            ' still place him on a team.
            MeldNums.Add(M)
        Next

        ' The save and refresh happen even when no player was new.
        SaveMeldFile()
        ShowMeldPlayers()

        lblTransferInfo.Text = Count.ToString & " players transferred"
        Timer1.Enabled = True
        Return MeldNums
    End Function

End Class
