' Imports a chosen team's name, initials, colors, stadium layout and monthly weather from another
' league file into the open league, copying element by element between two XML documents. It also
' drags the schedule group box with the mouse and stores a team's alternate color. The import
' loads the chosen file into xmlBBImport, finds the team whose name matches the selected team,
' overwrites the matching nodes in xmlBB, saves to BBFile and redraws the league. Shared form
' state ties the pieces together: TeamCurrentRecord selects the team, and Dragging with
' OffsetX/OffsetY carries the drag between mouse events.
Imports System
Imports System.IO
Imports System.Object
Imports System.Xml
Imports System.Security.Cryptography

Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub mnuTeamInfoSelectedTeam_Click(sender As Object, e As EventArgs) Handles mnuTeamInfoSelectedTeam.Click
        Dim AttemptCounter As Short
        Dim TeamRecord As Short = 0
        Dim ImportLeagueName As String
        Dim xmlTemp As XmlElement
        Dim Reply As DialogResult
        Dim DontQuit As Boolean

        DontQuit = False

        ImportLeagueName = ""

        ' TeamCurrentRecord is used directly as a 1-based XPath position, so zero or less means no
        ' team is selected.
        If TeamCurrentRecord < 1 Then
            MsgBox("Select a team, first")
            Exit Sub
        End If

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "4th Street Baseball Files|*.X4BB"
        Reply = OpenFileDialog1.ShowDialog
        If Reply = Windows.Forms.DialogResult.OK Then
            ImportBBFile = OpenFileDialog1.FileName
        Else
            Exit Sub
        End If
        ' The import ends by saving into BBFile, so with no current league file open nothing is
        ' imported.
        If BBFile = "" Then Exit Sub

        ' Each pass retries the whole load; with AttemptCounter starting at 0, the method gives up
        ' after the eleventh failed attempt, with no pause between tries.
        Do 'reading xml
            AttemptCounter = AttemptCounter + 1
            Try
                xmlBBImport.XmlResolver = Nothing
                xmlBBImport.Load(ImportBBFile)
                ' A missing LEAGUE node or name attribute throws here and counts as a failed
                ' attempt, just as an unreadable file does.
                ImportLeagueName = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
                DontQuit = True
            Catch ex As Exception
                If AttemptCounter > 10 Then
                    MsgBox("Unable to load file.  Please try again." + ImportBBFile)
                    MsgBox(ex.Message)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End Try
        Loop Until DontQuit

        Reply = MsgBox("Are you sure you want to import team names, colors, weather data, and stadium information for " & TeamNames(TeamCurrentRecord) & " from " & ImportLeagueName & " to " & LeagueName & "?", vbOKCancel, "Import Team?")
        If Reply = Windows.Forms.DialogResult.Cancel Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Maximum = 80

        tbTxtInfo.Text = "Importing Team..."

        ' This scans at most 80 TEAMDATA entries and stops at the first missing one, so a file
        ' with 12 teams ends the scan at position 13. AttemptCounter is reused as the position,
        ' and the bar advances with it.
        For AttemptCounter = 1 To 80
            Application.DoEvents()
            ProgressBar1.Value = AttemptCounter
            xmlTemp = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & AttemptCounter & "]/TEAMNAME")
            If xmlTemp Is Nothing Then Exit For
            ' Matching is by trimmed team name only. The first entry whose name equals the
            ' selected team's name wins, and its position may differ from TeamCurrentRecord.
            If TeamNames(TeamCurrentRecord).Trim = xmlTemp.InnerText.Trim Then
                TeamRecord = AttemptCounter
                Exit For
            End If
        Next
        ' TeamRecord keeps its initial 0 only when no entry matched.
        If TeamRecord = 0 Then
            Me.Cursor = Cursors.Default
            MsgBox("No team name in the import file matches the selected team name, " + TeamNames(TeamCurrentRecord) + ".")
            Exit Sub
        End If

        'name
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME")
        ' From here, every copied element must exist in both files at its position. The copies
        ' change xmlBB only in memory until the save below.
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/TEAMNAME").InnerText.Trim
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/TEAMINITIALS").InnerText.Trim

        'colors
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/FGKOLOR").InnerText.Trim
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/BGKOLOR")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/BGKOLOR").InnerText.Trim
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/HELMET")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/HELMET").InnerText.Trim

        'Stadium info
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/NAME")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/NAME").InnerText.Trim
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/FENCECOLOR")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/FENCECOLOR").InnerText.Trim
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/TURF")
        xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/TURF").InnerText.Trim

        ' Exactly 15 DIMENSIONS entries are copied by position. Each copy takes height, shade and
        ' distance and replaces the entry's text.
        For AttemptCounter = 1 To 15
            xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/DIMENSIONS[" & AttemptCounter & "]")
            xmlTemp.SetAttribute("height", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/DIMENSIONS[" & AttemptCounter & "]").Attributes("height").InnerText.Trim)
            xmlTemp.SetAttribute("shade", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/DIMENSIONS[" & AttemptCounter & "]").Attributes("shade").InnerText.Trim)
            xmlTemp.SetAttribute("distance", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/DIMENSIONS[" & AttemptCounter & "]").Attributes("distance").InnerText.Trim)
            xmlTemp.InnerText = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/DIMENSIONS[" & AttemptCounter & "]").InnerText.Trim
        Next
        'Weather
        xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/WEATHER")
        ' StType is copied before the months because it lives on the WEATHER element itself.
        xmlTemp.SetAttribute("StType", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)
        ' Twelve MONTH entries are copied by position, five attributes each, and each target
        ' month's text is cleared.
        For AttemptCounter = 1 To 12
            xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM/WEATHER/MONTH[" & AttemptCounter & "]")

            xmlTemp.SetAttribute("THi", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/WEATHER/MONTH[" & AttemptCounter & "]").Attributes("THi").InnerText.Trim)
            xmlTemp.SetAttribute("TLo", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/WEATHER/MONTH[" & AttemptCounter & "]").Attributes("TLo").InnerText.Trim)
            xmlTemp.SetAttribute("TAvg", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/WEATHER/MONTH[" & AttemptCounter & "]").Attributes("TAvg").InnerText.Trim)
            xmlTemp.SetAttribute("Rain", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/WEATHER/MONTH[" & AttemptCounter & "]").Attributes("Rain").InnerText.Trim)
            xmlTemp.SetAttribute("Wind", xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamRecord & "]/STADIUM/WEATHER/MONTH[" & AttemptCounter & "]").Attributes("Wind").InnerText.Trim)
            xmlTemp.InnerText = ""
        Next

        ' Nothing reaches disk until every copy above has succeeded.
        SaveBBFile(xmlBB, BBFile)

        ' The division view is reset to the first division before ShowLeague redraws, so the
        ' redraw starts from a known division.
        DivisionCurrentRecord = 1
        ShowLeague()
        tbTxtInfo.Text = "Import Complete"
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub grpSchedule_MouseDown(sender As Object, e As MouseEventArgs) Handles grpSchedule.MouseDown
        ' e.X and e.Y are relative to the group box, so this records where inside the box it was
        ' grabbed.
        OffsetX = e.X
        OffsetY = e.Y
        Dragging = True
    End Sub

    Private Sub grpSchedule_MouseMove(sender As Object, e As MouseEventArgs) Handles grpSchedule.MouseMove
        If Dragging Then
            ' Adding the pointer's movement away from the grab point keeps that point under the
            ' cursor. Grabbed at (10,5), a pointer at (14,5) moves the box 4 pixels right.
            grpSchedule.Left = grpSchedule.Left + e.X - OffsetX
            grpSchedule.Top = grpSchedule.Top + e.Y - OffsetY
            ' Without the refresh, the area the box just left can stay unpainted while dragging.
            Me.Refresh()
        End If
    End Sub

    Private Sub grpSchedule_MouseUp(sender As Object, e As MouseEventArgs) Handles grpSchedule.MouseUp
        Dragging = False
    End Sub

    Private Sub btnAltKolor_Click(sender As Object, e As EventArgs) Handles btnAltKolor.Click
        Dim RGBTextColor As Color = Color.Black
        Dim AltNum As Integer
        Dim xmlTemp As XmlElement

        ' With no team selected there is no TEAMDATA position to write to, so the click does
        ' nothing.
        If TeamCurrentRecord < 1 Then Exit Sub

        ColorDialog1.SolidColorOnly = True
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' ToWin32 packs the color as red + green×256 + blue×65536, so pure red (255,0,0) is
            ' stored as 255. FromWin32 below turns it back into the same color.
            AltNum = ColorTranslator.ToWin32(ColorDialog1.Color)
            xmlTemp = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR")
            ' The alternate color is kept as an "alt" attribute on FGKOLOR, leaving that element's
            ' text, the main foreground color, untouched.
            xmlTemp.SetAttribute("alt", AltNum.ToString.Trim)
            SaveBBFile(xmlBB, BBFile)
            btnAltKolor.BackColor = ColorTranslator.FromWin32(AltNum)
            ' The button text takes whatever RGBTextColor holds after this call, which is black
            ' unless the call changes it.
            IdealTextColor(ColorDialog1.Color, RGBTextColor)
            btnAltKolor.ForeColor = RGBTextColor
        End If
    End Sub
End Class
