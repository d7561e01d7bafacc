Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the players of the current source team (or, with AllPlayers, every player of the
    ''' source file) as checkable rows. SourcePlayerNumberList(row) keeps each row's player number
    ''' in the source file.
    ''' </summary>
    Private Sub ShowSourcePlayers(Optional ByVal AllPlayers As Boolean = False)
        ' P holds a player number while the list is gathered, and then serves as the row index
        ' while the rows are filled.
        Dim P As Int16
        Dim Row As Int16 = 0
        Dim ToolTipStats As String

        lstViewSourcePlayers.Items.Clear()
        ' The list is cleared first, so row P of the ListView lines up with
        ' SourcePlayerNumberList(P) below.
        lstViewSourcePlayers.BeginUpdate()

        ' In this branch every PLAYERDATA child counts as player number 1, 2, 3... by its position
        ' in the file.
        If AllPlayers Then
            Dim mainNode As XmlNode = xmlSource.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
            For P = 1 To mainNode.ChildNodes.Count
                SourcePlayerNumberList(Row) = P
                Row += 1
            Next
        Else
            ' Roster slots holding 0 are skipped, so the rows stay dense. For slots 12, 0, 7 the
            ' rows are 0→12 and 1→7.
            For Each xn As XmlNode In xmlSource.SelectNodes("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(SourceTeamCurrent) & "]/PLAYERS/PLAYER")
                P = Val(xn.InnerText.Trim)
                If P <> 0 Then
                    SourcePlayerNumberList(Row) = P
                    Row += 1
                End If
            Next
        End If

        ' The bar runs from 1 to Row, one step per player shown, and is reset to 0 when the list
        ' is done.
        ProgressBar1.Maximum = Row
        For P = 0 To Row - 1
            ProgressBar1.Value = P + 1
            ' The tooltip has three lines: full name, stats, and the retro id, so players with the
            ' same name can be told apart.
            ToolTipStats = ExtractSourceFirstName(xmlSource, SourcePlayerNumberList(P)) & " " & ExtractSourceLastName(xmlSource, SourcePlayerNumberList(P)) & vbCrLf & "   " & ExtractSourceStats(xmlSource, SourcePlayerNumberList(P)) & vbCrLf & "   " & ExtractSourceRetro(xmlSource, SourcePlayerNumberList(P))
            lstViewSourcePlayers.Items.Add(ExtractSourceName(xmlSource, SourcePlayerNumberList(P)))
            lstViewSourcePlayers.Items(P).ToolTipText = ToolTipStats
        Next
        ProgressBar1.Value = 0
        lstViewSourcePlayers.EndUpdate()
    End Sub

End Class
