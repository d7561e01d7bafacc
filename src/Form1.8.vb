' Moves a team from one slot of the league XML document to another when the user chooses the
' paste-team menu item. The source slot is CopyTeamCurrent and the target slot is the currently
' selected TeamCurrentRecord. The handler first copies every team field, the stadium dimensions,
' the monthly weather and all player entries from source to target. It then resets the source slot
' to fixed default values. Finally it passes the document to SaveBBFile and redraws the league
' through ShowLeague.
Option Explicit On

Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub mnuPasteTeam_Click(sender As Object, e As EventArgs) Handles mnuPasteTeam.Click
        ' XPath positions start at 1, so a record of 0 or less would select no TEAMDATA node and
        ' every later assignment would fail on Nothing.
        If TeamCurrentRecord <= 0 Then
            Exit Sub
        End If
        ' Pasting a team onto itself is refused because the copy would change nothing and the
        ' clearing pass below would then wipe the only copy of that team.
        If TeamCurrentRecord = CopyTeamCurrent Then
            Exit Sub
        End If
        ' A slot with blank initials counts as empty and is overwritten without asking, while a
        ' slot with initials needs the user's confirmation first.
        If TeamInitials(TeamCurrentRecord).Trim <> "" Then
            Dim answer As DialogResult
            answer = MsgBox("Are you sure you want to replace team " & TeamNames(TeamCurrentRecord) & "?", MsgBoxStyle.OkCancel, "Replace Team?")
            ' MsgBox returns a MsgBoxResult, and its Cancel value has the same number as
            ' DialogResult.Cancel, so the comparison holds.
            If answer = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        Dim xdoc As XmlElement
        ' Each field is found by the 1-based position of TEAMDATA under LEAGUE, and the source
        ' text is trimmed before it is written to the target.
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/TEAMNAME").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/TEAMINITIALS").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/CITY")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/CITY").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/NICKNAME")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/NICKNAME").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/LOGO")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/LOGO").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/FGKOLOR").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/BGKOLOR")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/BGKOLOR").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/HELMET")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/HELMET").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/" & "STADIUM/NAME")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/NAME").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/" & "STADIUM/FENCECOLOR")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/FENCECOLOR").InnerText.Trim
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/" & "STADIUM/TURF")
        xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/TURF").InnerText.Trim
        ' Both slots must hold at least 15 DIMENSIONS elements. If either slot has fewer,
        ' SelectSingleNode returns Nothing and the loop throws partway through, leaving the target
        ' only partly overwritten.
        For idim As Integer = 1 To 15
            xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/DIMENSIONS[" & idim & "]")
            xdoc.SetAttribute("height", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/DIMENSIONS[" & idim & "]").Attributes("height").InnerText.Trim)
            xdoc.SetAttribute("shade", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/DIMENSIONS[" & idim & "]").Attributes("shade").InnerText.Trim)
            xdoc.SetAttribute("distance", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/DIMENSIONS[" & idim & "]").Attributes("distance").InnerText.Trim)
            xdoc.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/DIMENSIONS[" & idim & "]").InnerText.Trim
        Next
        ' Only the StType attribute of WEATHER is copied here, and the MONTH children are handled
        ' one by one below.
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/WEATHER")
        xdoc.SetAttribute("StType", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)
        ' Twelve MONTH entries are copied attribute by attribute, and the target's text content is
        ' set to empty rather than copied.
        For idim As Integer = 1 To 12
            xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]")
            xdoc.SetAttribute("THi", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]").Attributes("THi").InnerText.Trim)
            xdoc.SetAttribute("TLo", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]").Attributes("TLo").InnerText.Trim)
            xdoc.SetAttribute("TAvg", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]").Attributes("TAvg").InnerText.Trim)
            xdoc.SetAttribute("Rain", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]").Attributes("Rain").InnerText.Trim)
            xdoc.SetAttribute("Wind", xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]").Attributes("Wind").InnerText.Trim)
            xdoc.InnerText = ""
        Next

        ' All 100 player positions are copied in order. GetAttribute returns an empty string for a
        ' missing attribute, so an absent source attribute becomes an empty attribute on the
        ' target. The player's text is copied without trimming.
        For idim As Integer = 1 To 100
            xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & idim & "]")
            Dim xdoc1 As XmlElement
            xdoc1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/PLAYERS/PLAYER[" & idim & "]")

            xdoc.SetAttribute("retro", xdoc1.GetAttribute("retro").Trim)
            xdoc.SetAttribute("active", xdoc1.GetAttribute("active").Trim)
            xdoc.SetAttribute("fatigue", xdoc1.GetAttribute("fatigue").Trim)
            xdoc.SetAttribute("sfatigue", xdoc1.GetAttribute("sfatigue").Trim)
            xdoc.SetAttribute("lastplayed", xdoc1.GetAttribute("lastplayed").Trim)
            xdoc.InnerText = xdoc1.InnerText
        Next
        '''''''''''''''''''''delete current team
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/TEAMNAME")
        ' The clearing pass has to run after the copy, because the copy reads from this source
        ' slot. After it runs, the team exists only in the target slot, so the operation is a move
        ' rather than a duplicate.
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/TEAMINITIALS")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/CITY")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/NICKNAME")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/LOGO")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/FGKOLOR")
        ' The colour fields are reset to the literal strings "255" and "0" instead of to empty
        ' text like the other fields.
        xdoc.InnerText = "255"

        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/BGKOLOR")
        xdoc.InnerText = "0"

        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/HELMET")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/" & "STADIUM/NAME")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/" & "STADIUM/FENCECOLOR")
        xdoc.InnerText = ""
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/" & "STADIUM/TURF")
        xdoc.InnerText = ""
        ' Each of the 15 dimension entries is reset to height 1, shade 0, distance 0 and text 15.
        For idim As Integer = 1 To 15
            xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/DIMENSIONS[" & idim & "]")
            xdoc.SetAttribute("height", "1")
            xdoc.SetAttribute("shade", "0")
            xdoc.SetAttribute("distance", "0")
            xdoc.InnerText = "15"
        Next
        xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER")
        xdoc.SetAttribute("StType", "0")
        ' Every monthly weather attribute is zeroed and the month text is cleared, the same way
        ' the copy above clears it on the target.
        For idim As Integer = 1 To 12
            xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/STADIUM/WEATHER/MONTH" & "[" & idim & "]")
            xdoc.SetAttribute("THi", "0")
            xdoc.SetAttribute("TLo", "0")
            xdoc.SetAttribute("TAvg", "0")
            xdoc.SetAttribute("Rain", "0")
            xdoc.SetAttribute("Wind", "0")
            xdoc.InnerText = ""
        Next
        ' Each player slot is reset with active set to "N" and text set to "0".
        For idim As Integer = 1 To 100
            xdoc = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/" & "TEAMDATA[" & CopyTeamCurrent & "]/PLAYERS/PLAYER[" & idim & "]")
            xdoc.SetAttribute("retro", "0")
            xdoc.SetAttribute("active", "N")
            xdoc.SetAttribute("fatigue", "0")
            xdoc.SetAttribute("sfatigue", "0")
            xdoc.SetAttribute("lastplayed", "0")
            xdoc.InnerText = "0"
        Next
        ' With the source slot now cleared, the paste item is disabled so the same empty slot
        ' can't be pasted again. CopyTeamCurrent itself still holds the old index.
        mnuPasteTeam.Enabled = False
        ' The changed document goes to SaveBBFile together with BBFile before the display is
        ' refreshed.
        SaveBBFile(xmlBB, BBFile)
        ' DivisionCurrentRecord is set back to 1 before ShowLeague is called.
        DivisionCurrentRecord = 1
        ShowLeague()
        ' The status text, progress bar and cursor are reset after the paste.
        tbTxtInfo.Text = "Import Complete"
        ProgressBar1.Value = 0
        Cursor = Cursors.Default
    End Sub
End Class
