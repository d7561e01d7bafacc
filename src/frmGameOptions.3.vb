' Copies the game options stored as attributes on the current team's TEAMDATA element onto every
' other team checked in lstTeams, then writes the whole league XML back to BBFile. The source
' values are read once before the loop, so each target team gets the same strings.
#Region "Imports"
Imports System.Xml
#End Region

Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

#Region "Events"

    Private Sub btnTransfer_Click(sender As Object, e As EventArgs) Handles btnTransfer.Click
        Dim optionDH As String = "Y"
        Dim optionInn As Short = 9
        Dim optionFat As String = "pitches"
        Dim optionDress As Integer = System.Convert.ToInt32(Me.numRosterSize2.Value)
        Dim optionInningsDoubleHeader As Integer = System.Convert.ToInt32(Me.numInningsDoubleHeader2.Value)
        Dim optionExtraInningsRunner2nd As String = "N"
        Dim option3BatterMinimum As String = "N"
        Dim temp1 As Short
        Dim templist As XmlElement = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(CInt(TeamCurrentRecord)) & "]"), XmlElement)

        ' These reads replace the defaults set above, and Val turns a missing or non-numeric
        ' attribute into 0.
        optionDH = Trim(templist.GetAttribute("optionDH"))
        optionInn = CShort(Val(Trim(templist.GetAttribute("optionInn"))))
        optionFat = Trim(templist.GetAttribute("optionFat"))
        optionDress = CInt(Val(Trim(templist.GetAttribute("optionDress"))))
        optionInningsDoubleHeader = CInt(Val(templist.GetAttribute("optionInningsDoubleHeader")))
        optionExtraInningsRunner2nd = templist.GetAttribute("optionExtraInningsRunner2nd")
        option3BatterMinimum = templist.GetAttribute("option3BatterMinimum")

        For temp1 = 0 To 79
            ' List index temp1 maps to XPath position temp1 + 1 because XPath positions start at
            ' 1, so index 4 becomes TEAMDATA[5]. The source team itself is skipped.
            If (Me.lstTeams.GetItemChecked(temp1)) And ((temp1 + 1) <> TeamCurrentRecord) Then
                templist = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CType(temp1 + 1, String) & "]"), XmlElement)
                templist.SetAttribute("optionDH", optionDH)
                templist.SetAttribute("optionInn", optionInn.ToString)
                templist.SetAttribute("optionFat", optionFat)
                templist.SetAttribute("optionDress", optionDress.ToString)
                templist.SetAttribute("optionInningsDoubleHeader", optionInningsDoubleHeader.ToString)
                templist.SetAttribute("optionExtraInningsRunner2nd", optionExtraInningsRunner2nd.ToString)
                templist.SetAttribute("option3BatterMinimum", option3BatterMinimum.ToString)
            End If
        Next

        ' The file is saved once, after all checked teams are updated.
        stuff.SaveBBFile(xmlBB, BBFile)

    End Sub

#End Region

End Class
