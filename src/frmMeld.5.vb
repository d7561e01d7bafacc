' Copies one division of teams from the source league XML into a chosen division of the meld
' league XML, then resets each copied team's play state, saves and redraws. The click handler asks
' for confirmation and offers a season extension for names. It copies ten TEAMDATA blocks by
' position and zeroes players, lineups and rotation in each copy. A status label is then set, and
' the timer clears it along with other info text, counting ticks in the shared tmrLbl.
Imports System.Xml
Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

    Private Sub btnTransferTeamNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTransferTeamNames.Click
        Dim SeasonExt As String = ""
        Dim iTeam As Integer
        Dim div As Integer
        Dim teamCodeM As Integer
        Dim xmlElemM, xmlElemS As Xml.XmlElement
        Dim i_Response As Integer
        Dim i_Lineup As Integer
        Dim i_Member As Integer

        ' div holds the MsgBox answer, not a division number; XPath positions here are 1-based.
        div = MsgBox("You are about to transfer the teams in division " + vbCrLf + vbCrLf + """" + xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & SourceDivisionCurrent & "]").InnerText.Trim + """" + vbCrLf + vbCrLf + "to meld division " + MeldDivisionCurrent.ToString + vbCrLf + vbCrLf + "Do you wish to proceed?", MsgBoxStyle.YesNo, "Transfer?")

        If div = vbNo Then
            Exit Sub
        End If

        ' The source SEASON text becomes the InputBox default; Cancel returns an empty string, so
        ' nothing is appended.
        SeasonExt = xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
        SeasonExt = InputBox("Would you like to add a season extension to each team?", "Add Extension?", SeasonExt)
        xmlElemS = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & SourceDivisionCurrent & "]")
        xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & MeldDivisionCurrent & "]")
        ' The meld division name is replaced outright with the trimmed source name plus the
        ' extension.
        xmlElemM.InnerText = xmlElemS.InnerText.Trim + SeasonExt

        'need to identify the proper team number(s) to write teams into: 10 teams per div
        teamCodeM = (MeldDivisionCurrent - 1) * 10
        ' Ten teams per division map by position: source division 2 and meld division 3 copy teams
        ' 11 to 20 into 21 to 30, since teamCodeM starts at 20 and is incremented before use.
        For iTeam = ((SourceDivisionCurrent - 1) * 10) + 1 To SourceDivisionCurrent * 10
            teamCodeM += 1
            xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]")
            xmlElemS = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & iTeam & "]")

            ' Replaces all child nodes of the meld team; attributes on the TEAMDATA element itself
            ' are left as they were.
            xmlElemM.InnerXml = xmlElemS.InnerXml

            'change in V1.2.14
            'Added Season Extension to Team Name, Team Initials
            xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]/TEAMNAME")
            If xmlElemM.InnerText.Trim <> "" Then xmlElemM.InnerText += SeasonExt     'an empty team stays empty
            xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]/TEAMINITIALS")
            If xmlElemM.InnerText.Trim <> "" Then xmlElemM.InnerText += SeasonExt     'an empty team stays empty

            'change in 1.1.11:
            'Clear out team information when transfer to a meld division
            For i_Response = 1 To 100
                ' Each copied team must hold at least 100 PLAYER elements, or SelectSingleNode
                ' returns Nothing and SetAttribute fails.
                xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]/PLAYERS/PLAYER[" & i_Response & "]")
                xmlElemM.SetAttribute("retro", "")
                xmlElemM.SetAttribute("active", "N")
                xmlElemM.SetAttribute("fatigue", "0")
                xmlElemM.SetAttribute("sfatigue", "0")
                xmlElemM.SetAttribute("lastplayed", "0")
                xmlElemM.InnerText = "0"
            Next

            ' Each team is expected to have 10 lineups of 9 slots, all blanked to zero.
            For i_Lineup = 1 To 10
                xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]/LINEUPS/LINEUP[" & i_Lineup & "]")
                xmlElemM.SetAttribute("name", "")
                xmlElemM.SetAttribute("frqL", "0")
                xmlElemM.SetAttribute("frqR", "0")
                For i_Member = 1 To 9
                    xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]/LINEUPS/LINEUP[" & i_Lineup & "]/SLOT[" & i_Member & "]")
                    xmlElemM.SetAttribute("pos", "0")
                    xmlElemM.InnerText = "0"
                Next
            Next

            ' Rotation needs 20 PITCHER entries.
            For i_Member = 1 To 20
                xmlElemM = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & teamCodeM & "]/ROTATION/PITCHER[" & i_Member & "]")
                xmlElemM.InnerText = "0"
            Next
        Next

        ' The file is written once, after all ten teams are updated in memory.
        SaveMeldFile()

        lblTransferDivInfo.Text = "Teams transferred"
        Timer1.Enabled = True

        Call ShowLeague()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        tmrLbl += 1
        ' With tmrLbl at 0, the labels clear on the tenth tick and the counter resets for the next
        ' transfer.
        If tmrLbl >= 10 Then
            lblTransferDivInfo.Text = ""
            lblTransferInfo.Text = ""
            tbTxtInfo.Text = ""
            tmrLbl = 0
            Timer1.Enabled = False
        End If
    End Sub

End Class
