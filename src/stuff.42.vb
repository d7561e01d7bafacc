Partial Module stuff

    ''' <summary>
    ''' Removes GAME[Game] of TODAY[Day] from the schedule in use (SchedString) and numbers the
    ''' games left on that day 1..n again. Nothing is saved here.
    ''' </summary>
    Public Sub DeleteSelectedGame(ByVal Day As Short, ByVal Game As Short)
        Dim gameNode As XmlNode
        Dim dayNode As XmlNode
        Dim i As Short = 0

        gameNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & Day & "]/GAME[" & Game & "]")
        If gameNode Is Nothing Then Exit Sub
        dayNode = gameNode.ParentNode
        dayNode.RemoveChild(gameNode)
        For Each g As XmlElement In dayNode.SelectNodes("GAME")
            i += 1
            g.SetAttribute("NUM", i.ToString)
        Next
    End Sub

End Module
