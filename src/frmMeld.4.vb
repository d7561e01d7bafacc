' Lets the user open a source league file and a meld league file, both XML, browse each league's
' eight divisions of ten teams, and edit the meld league's names. Opening a source file records it
' in the first free slot of SourceFileList and caches its players' retro codes in
' SourcePlayerCodeList. It then displays the file through ShowSourceLeague, ShowSourceTeam and
' ShowSourcePlayers. Opening a meld file runs UpdateBBFile, reloads the file, caches its retro
' codes and displays it through ShowLeague and ShowMeldPlayers. Meld edits sit in text boxes until
' a division switch or a team click copies them into xmlMeld, and SaveMeldFile then writes xmlMeld
' to xmlBBnew. Both halves share the Current division and team indexes, where team N belongs to
' division (N-1)\10+1.
Imports System.Xml

Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

#Region "Events"

    ''' <summary>
    ''' Shared by the toolbar button and the menu item. SourceBBFile and SourcePlayerCurrent are set
    ''' before loading, so a failed load still leaves them pointing at the rejected file.
    ''' </summary>
    Private Sub tbBtnOpenSourceFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnOpenSourceFile.Click, OpenImportFileToolStripMenuItem.Click
        Dim P As Int16  'looping, index into player

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "4th Street Baseball Files|*.X4BB"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            SourceBBFile = OpenFileDialog1.FileName     'get name of BB file to import
            SourcePlayerCurrent = 1

            Try
                xmlSource.Load(SourceBBFile)    'load BB file
            Catch ex As Exception
                MsgBox("Unable to load source file.")
                Exit Sub
            End Try

            ' SourceFileList uses slots 1 to 30, and the file goes into the first empty one. If
            ' all 30 are taken, nothing is recorded and SourceFileCurrent keeps its earlier value,
            ' so the codes read below land in that earlier file's row.
            For P = 1 To 30                         'look for empty slot in source array 
                If SourceFileList(P) = "" Then
                    SourceFileList(P) = SourceBBFile        'fill source array with file name
                    tbList.Items.Add(xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim)
                    SourceFileCurrent = P                   'make current file
                    Exit For
                End If
            Next

            ' The trailing backslash lets file names be appended to SourceFilePath directly.
            If SourceBBFile <> vbNullString Then SourceFilePath = System.IO.Path.GetDirectoryName(SourceBBFile) & "\"

            If SourceBBFile = "*.4BB" Then Exit Sub     'done, if no file

            'start load file
            lblSourceFile.Text = "Source File: " & SourceFileList(SourceFileCurrent)
            Me.Cursor = Cursors.WaitCursor

            ProgressBar1.Maximum = SourcePlayerLast
            Dim mainNode As XmlNode = xmlSource.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
            ' Maximum is set to the real child count because P runs from 1 to that count and is
            ' assigned to Value on every pass.
            ProgressBar1.Maximum = mainNode.ChildNodes.Count

            For P = 1 To mainNode.ChildNodes.Count  'find all players
                ' The season is read on the first pass only, so an empty PLAYERDATA leaves
                ' SourcePlayerYear unchanged.
                If P = 1 Then SourcePlayerYear = xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim   'get player year of file
                ' XPath positions are 1-based, so PLAYER[P] is the P-th child. Its trimmed retro
                ' attribute is stored at row SourceFileCurrent, column P.
                ProgressBar1.Value = P
                'get player id from source file
                SourcePlayerCodeList(SourceFileCurrent, P) = xmlSource.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CInt(P) & "]").Attributes("retro").InnerText.Trim
            Next

            lblSourceSeason.Text = "Source: " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim

            ' ShowSourceLeague recomputes SourceTeamCurrent from the division, so starting at
            ' division 1 shows team 1.
            SourceDivisionCurrent = 1
            SourceTeamCurrent = 1
            ShowSourceLeague()
            ProgressBar1.Value = 0
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' The first load only checks that the file parses and counts its players. After UpdateBBFile
    ''' runs on the document and file name, the file is loaded again so xmlMeld matches what is on
    ''' disk.
    ''' </summary>
    Private Sub tbBtnOpenMeldFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnOpenMeldFile.Click, OpenMeldFileToolStripMenuItem.Click
        Dim I As Int16  'index of player count

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "4th Street Baseball Files|*.X4BB"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            xmlBBnew = OpenFileDialog1.FileName     'get name of new BB file to create
            Try
                xmlMeld.Load(xmlBBnew)
            Catch ex As Exception
                MsgBox("Issue loading file")
                Exit Sub
            End Try

            MeldPlayerCurrent = 1                        'meld player index

            'determine number of players in File
            'use one meld array for new file
            Dim mainNode As XmlNode
            mainNode = xmlMeld.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
            ' This count is taken before UpdateBBFile and the reload, and the code-caching loop
            ' below still uses it.
            MeldPlayerLast = mainNode.ChildNodes.Count

            If xmlBBnew = "*.4BB" Then Exit Sub     'done, if no file

            UpdateBBFile(xmlMeld, xmlBBnew, tbTxtInfo, ProgressBar1)

            Try
                xmlMeld.Load(xmlBBnew)        'load new BB file
            Catch ex As Exception
                MsgBox("Issue loading file")
                Exit Sub
            End Try


            lblMeldFile.Text = "Meld File: " & xmlBBnew
            Me.Cursor = Cursors.WaitCursor

            ProgressBar1.Maximum = MeldPlayerLast
            ' MeldPlayerCodeList is filled at positions 1 to MeldPlayerLast, in the file's player
            ' order.
            For I = 1 To MeldPlayerLast     'find all players in file
                ProgressBar1.Value = I
                'get player id from target file
                MeldPlayerCodeList(I) = xmlMeld.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CInt(I) & "]").Attributes("retro").InnerText.Trim
            Next

            lblMeldSeason.Text = "Meld: " & xmlMeld.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim

            MeldDivisionCurrent = 1
            MeldTeamCurrent = 1
            ' ShowLeague selects the first team of division 1, and index 0 marks the first row of
            ' the team list as current.
            MeldTeamIndex = 0
            ShowLeague()
            ShowMeldPlayers()

            ProgressBar1.Value = 0
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Handles all eight meld division buttons; each button's Tag holds its division number, 1 to
    ''' 8. The outgoing division's edits are written into xmlMeld and saved before the new division
    ''' is shown.
    ''' </summary>
    Private Sub btnMeldDiv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeldDiv1.Click, btnMeldDiv2.Click, btnMeldDiv3.Click, btnMeldDiv4.Click, btnMeldDiv5.Click, btnMeldDiv6.Click, btnMeldDiv7.Click, btnMeldDiv8.Click
        Dim xmlnode As XmlElement

        xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/SEASON")
        ' An unloaded document has no SEASON node, so nothing happens until a meld file is open.
        If xmlnode Is Nothing Then Exit Sub

        ' Division, league name and initials are taken from the text boxes into the division being
        ' left.
        If MeldDivisionCurrent > 0 And LeagueCurrentRecord > 0 Then
            'Leaving previous division, capture textboxes
            xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & CInt(MeldDivisionCurrent) & "]")
            xmlnode.InnerText = txtMeldDivisionName.Text

            xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE")
            xmlnode.SetAttribute("name", txtMeldOrganizationName.Text.Trim)
            xmlnode.SetAttribute("initials", txtMeldOrganizationInitials.Text.Trim)

            'capture the selected team too, unless its name was blanked (removal needs confirmation)
            If MeldTeamCurrent > 0 AndAlso (txtTeamName.Text.Trim <> "" Or TeamNames(MeldTeamCurrent) = "") Then
                ' Example: if the name box is blank but TeamNames holds a name, nothing is
                ' written, so the old name survives until lstViewMeldTeams_Click confirms removal.
                ' If both are blank, the blank name is written back.
                xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMNAME")
                xmlnode.InnerText = RemoveInvalidXMLCharacters(txtTeamName.Text)
                xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMINITIALS")
                xmlnode.InnerText = RemoveInvalidXMLCharacters(txtTeamInitials.Text)
            End If

            ' Everything captured above is written to xmlBBnew at once.
            SaveMeldFile()

        End If

        'showing new division
        MeldDivisionCurrent = Val(sender.Tag)

        ' All buttons go white first, so only the clicked one stays highlighted.
        btnMeldDiv1.BackColor = Color.White
        btnMeldDiv2.BackColor = Color.White
        btnMeldDiv3.BackColor = Color.White
        btnMeldDiv4.BackColor = Color.White
        btnMeldDiv5.BackColor = Color.White
        btnMeldDiv6.BackColor = Color.White
        btnMeldDiv7.BackColor = Color.White
        btnMeldDiv8.BackColor = Color.White

        sender.BACKCOLOR = Color.DarkGreen

        ' ShowLeague resets MeldTeamCurrent to the division's first team. MeldTeamIndex stays -1,
        ' so the next team click replaces no row in the team list.
        MeldTeamCurrent = -1
        MeldTeamIndex = -1
        ShowLeague()
    End Sub

    ''' <summary>
    ''' Reloads TeamNames and TeamInitials for all 80 teams from xmlMeld, then lists the current
    ''' division's ten teams. It expects 80 TEAMDATA and 8 DIVISION nodes; a missing one makes
    ''' SelectSingleNode return Nothing and the InnerText read fail.
    ''' </summary>
    Public Sub ShowLeague()     'show everything about league
        'teams
        Dim I As Short, T As Short

        Me.Cursor = Cursors.WaitCursor

        ' Lets the wait cursor appear before the XPath reads run.
        Application.DoEvents()

        lstViewMeldTeams.Items.Clear()

        'get team names & initials
        For I = 1 To 80
            TeamNames(I) = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(I) & "]/TEAMNAME").InnerText.Trim
            TeamInitials(I) = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(I) & "]/TEAMINITIALS").InnerText.Trim
        Next

        'show team list for current division
        T = (MeldDivisionCurrent - 1) * 10 + 1
        ' T = (division - 1) * 10 + 1, so division 3 gives T = 21 and lists teams 21 through 30,
        ' each prefixed with its number.
        For I = T To MeldDivisionCurrent * 10
            lstViewMeldTeams.Items.Add(I.ToString & " " & TeamNames(I))
        Next

        lblMeldSeason.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim

        txtMeldOrganizationName.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        txtMeldOrganizationInitials.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("initials").InnerText.Trim

        ' ShowSourceLeague also assigns LeagueInitials, so it holds the initials of whichever
        ' league was displayed last.
        LeagueInitials = txtMeldOrganizationInitials.Text.Trim

        ' Button captions come from the division names, and the tooltip repeats the full name.
        btnMeldDiv1.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[1]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv1, btnMeldDiv1.Text)
        btnMeldDiv2.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[2]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv2, btnMeldDiv2.Text)
        btnMeldDiv3.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[3]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv3, btnMeldDiv3.Text)
        btnMeldDiv4.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[4]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv4, btnMeldDiv4.Text)
        btnMeldDiv5.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[5]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv5, btnMeldDiv5.Text)
        btnMeldDiv6.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[6]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv6, btnMeldDiv6.Text)
        btnMeldDiv7.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[7]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv7, btnMeldDiv7.Text)
        btnMeldDiv8.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[8]").InnerText.Trim
        ToolTip1.SetToolTip(btnMeldDiv8, btnMeldDiv8.Text)
        txtMeldDivisionName.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & CInt(MeldDivisionCurrent) & "]").InnerText.Trim

        ' Selects the division's first team, for example team 21 for division 3.
        MeldTeamCurrent = (1 + ((MeldDivisionCurrent - 1) * 10))
        ShowTeam()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns with a prompt when no team is selected. Otherwise it fills the boxes from xmlMeld,
    ''' not from the cached arrays.
    ''' </summary>
    Private Sub ShowTeam()
        If MeldTeamCurrent < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        tbTxtInfo.Clear()
        txtTeamName.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMNAME").InnerText.Trim
        txtTeamInitials.Text = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMINITIALS").InnerText.Trim
    End Sub

    ''' <summary>
    ''' Works like ShowLeague but on xmlSource, and builds no name cache: each team name is read
    ''' straight from the document.
    ''' </summary>
    Public Sub ShowSourceLeague()     'show everything about league
        'teams
        Dim I As Short, T As Short

        Me.Cursor = Cursors.WaitCursor

        Application.DoEvents()

        lstViewSourceTeams.Items.Clear()

        'show team list for current division
        T = (SourceDivisionCurrent - 1) * 10 + 1
        For I = T To SourceDivisionCurrent * 10
            lstViewSourceTeams.Items.Add(I.ToString & " " & xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(I) & "]/TEAMNAME").InnerText.Trim)
        Next

        lblSourceSeason.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim

        txtSourceLgName.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
        txtSourceLgInitials.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("initials").InnerText.Trim

        LeagueInitials = txtSourceLgInitials.Text.Trim

        btnSourceDiv1.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[1]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv1, btnSourceDiv1.Text)
        btnSourceDiv2.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[2]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv2, btnSourceDiv2.Text)
        btnSourceDiv3.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[3]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv3, btnSourceDiv3.Text)
        btnSourceDiv4.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[4]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv4, btnSourceDiv4.Text)
        btnSourceDiv5.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[5]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv5, btnSourceDiv5.Text)
        btnSourceDiv6.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[6]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv6, btnSourceDiv6.Text)
        btnSourceDiv7.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[7]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv7, btnSourceDiv7.Text)
        btnSourceDiv8.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[8]").InnerText.Trim
        ToolTip1.SetToolTip(btnSourceDiv8, btnSourceDiv8.Text)
        txtSourceDivisionName.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & CInt(SourceDivisionCurrent) & "]").InnerText.Trim

        ' For example, division 2 selects team 11, and ShowSourceTeam then shows it.
        SourceTeamCurrent = (1 + ((SourceDivisionCurrent - 1) * 10))
        ShowSourceTeam()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ShowSourceTeam()
        If SourceTeamCurrent < 1 Then
            tbTxtInfo.Text = "Select a team, first"
            Exit Sub
        End If

        tbTxtInfo.Clear()
        txtSourceTeamName.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(SourceTeamCurrent) & "]/TEAMNAME").InnerText.Trim
        txtSourceTeamInitials.Text = xmlSource.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(SourceTeamCurrent) & "]/TEAMINITIALS").InnerText.Trim

        ' The source player list is refreshed each time a source team is shown.
        ShowSourcePlayers()
    End Sub

    ''' <summary>
    ''' At this point MeldTeamCurrent still refers to the team shown before the click. Its edits are
    ''' cleaned and committed first, and only then is the clicked row made current.
    ''' </summary>
    Private Sub lstViewMeldTeams_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewMeldTeams.Click

        'don't allow xmlinvalidcharacters
        txtTeamName.Text = RemoveInvalidXMLCharacters(txtTeamName.Text)
        txtTeamInitials.Text = RemoveInvalidXMLCharacters(txtTeamInitials.Text)

        txtMeldOrganizationName.Text = RemoveInvalidXMLCharacters(txtMeldOrganizationName.Text)
        txtMeldOrganizationInitials.Text = RemoveInvalidXMLCharacters(txtMeldOrganizationInitials.Text)
        txtMeldDivisionName.Text = RemoveInvalidXMLCharacters(txtMeldDivisionName.Text)

        lblMeldSeason.Text = RemoveInvalidXMLCharacters(lblMeldSeason.Text)

        If MeldTeamCurrent > 0 And LeagueCurrentRecord > 0 Then
            ' A blank name on a team that had one asks for confirmation. OK writes the blank name
            ' and the initials and saves. Cancel only puts the old name back in the box and leaves
            ' xmlMeld untouched.
            If txtTeamName.Text.Trim = "" And TeamNames(MeldTeamCurrent) <> "" Then
                Dim TeamDeleteBox As DialogResult
                TeamDeleteBox = MsgBox("Are you sure you want to remove team " & TeamNames(MeldTeamCurrent) & "?", MsgBoxStyle.OkCancel, "Remove Team?")
                If TeamDeleteBox = DialogResult.OK Then
                    TeamNames(MeldTeamCurrent) = txtTeamName.Text
                    Dim xmlnode As XmlElement
                    xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMNAME")
                    xmlnode.InnerText = txtTeamName.Text              'update team name in memory and xml file
                    xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMINITIALS")
                    xmlnode.InnerText = txtTeamInitials.Text

                    SaveMeldFile()
                Else
                    txtTeamName.Text = TeamNames(MeldTeamCurrent)
                End If
            Else
                ' The caches get trimmed text, while the XML nodes get the box text as typed.
                MeldTeamNames(MeldTeamCurrent) = txtTeamName.Text.Trim
                TeamNames(MeldTeamCurrent) = txtTeamName.Text.Trim
                TeamInitials(MeldTeamCurrent) = txtTeamInitials.Text.Trim
                Dim xmlnode As XmlElement
                xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMNAME")
                xmlnode.InnerText = txtTeamName.Text              'update team name in memory and xml file
                xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CInt(MeldTeamCurrent) & "]/TEAMINITIALS")
                xmlnode.InnerText = txtTeamInitials.Text

                SaveMeldFile()
            End If
            ' Replaces the edited team's row with its number and new name. This is skipped when
            ' MeldTeamIndex is -1 after a division switch.
            If MeldTeamIndex > -1 Then lstViewMeldTeams.Items.RemoveAt(MeldTeamIndex)
            If MeldTeamIndex > -1 Then lstViewMeldTeams.Items.Insert(MeldTeamIndex, MeldTeamCurrent.ToString & " " & txtTeamName.Text)
        End If
        ' The team number is the row + 1 + (division - 1) * 10; for example, the fifth row (index
        ' 4) in division 2 is team 15.
        MeldTeamIndex = lstViewMeldTeams.FocusedItem.Index  'get index in team array
        If MeldTeamIndex < 0 Then MeldTeamIndex = 0
        MeldTeamCurrent = lstViewMeldTeams.FocusedItem.Index + 1 + ((MeldDivisionCurrent - 1) * 10)  'get team from show index

        ShowTeam()

    End Sub

    ''' <summary>
    ''' Writes xmlMeld to xmlBBnew as it stands; text box edits are not read here. It does nothing
    ''' when no document or no file name is set.
    ''' </summary>
    Public Sub SaveMeldFile()
        Dim xmlnode As XmlElement
        Dim I As Int16

        xmlnode = xmlMeld.SelectSingleNode("/LEAGUEDATA/SEASON")
        If xmlnode Is Nothing Then Exit Sub

        If xmlBBnew = "" Then Exit Sub

        I = 0
        Do
            I += 1
            Try
                xmlMeld.Save(xmlBBnew)
                I = -1
            Catch ex As Exception
                I += 1
                If I > 10 Then
                    MsgBox("Unable to save meld file.  Please try again.")
                    Exit Do
                End If
            End Try
        Loop Until I = -1 Or I > 10
    End Sub

#End Region

    ''' <summary>
    ''' Clears the meld name and initial caches at indexes 0 to 80; ShowLeague only uses indexes 1
    ''' to 80.
    ''' </summary>
    Private Sub frmMeld_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Short

        For I = 0 To 80
            MeldTeamNames(I) = ""
            MeldTeamInitials(I) = ""
        Next

    End Sub

    ''' <summary>
    ''' Pending text box edits are not captured first; only what is already in xmlMeld is saved.
    ''' </summary>
    Private Sub btnSaveMeldFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMeldFile.Click
        SaveMeldFile()
    End Sub

    ''' <summary>
    ''' Handles all eight source division buttons. Unlike the meld side, nothing is written back to
    ''' the source document.
    ''' </summary>
    Private Sub btnSourceDiv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSourceDiv1.Click, btnSourceDiv2.Click, btnSourceDiv3.Click, btnSourceDiv4.Click, btnSourceDiv5.Click, btnSourceDiv6.Click, btnSourceDiv7.Click, btnSourceDiv8.Click
        Dim xmlnode As XmlElement

        xmlnode = xmlSource.SelectSingleNode("/LEAGUEDATA/SEASON")
        If xmlnode Is Nothing Then Exit Sub

        'showing new division
        SourceDivisionCurrent = Val(sender.Tag)

        btnSourceDiv1.BackColor = Color.White
        btnSourceDiv2.BackColor = Color.White
        btnSourceDiv3.BackColor = Color.White
        btnSourceDiv4.BackColor = Color.White
        btnSourceDiv5.BackColor = Color.White
        btnSourceDiv6.BackColor = Color.White
        btnSourceDiv7.BackColor = Color.White
        btnSourceDiv8.BackColor = Color.White
        ' btnAllPlayers is un-highlighted as well, so only the chosen division shows as selected.
        btnAllPlayers.BackColor = Color.White

        sender.BACKCOLOR = Color.SaddleBrown

        ' ShowSourceLeague replaces this with the first team of the chosen division.
        SourceTeamCurrent = -1
        ShowSourceLeague()

    End Sub

    Private Sub lstViewSourceTeams_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstViewSourceTeams.Click

        SourceTeamCurrent = lstViewSourceTeams.FocusedItem.Index  'get index in team array
        If SourceTeamCurrent < 0 Then SourceTeamCurrent = 0
        ' The team number is the row + 1 + (division - 1) * 10, the same mapping as on the meld
        ' side.
        SourceTeamCurrent = lstViewSourceTeams.FocusedItem.Index + 1 + ((SourceDivisionCurrent - 1) * 10)  'get team from show index

        ShowSourceTeam()

    End Sub

    ''' <summary>
    ''' Lists every player in xmlMeld by 1-based position, with a tooltip of name, stats and retro
    ''' code taken from the Extract helpers. BeginUpdate and EndUpdate hold off redrawing until the
    ''' loop ends.
    ''' </summary>
    Private Sub ShowMeldPlayers()  'display players in ribbon
        Dim P As Int16  'playerid
        Dim ToolTipStats As String = ""

        lstViewMeldPlayers.Items.Clear()

        lstViewMeldPlayers.BeginUpdate()

        Dim mainNode As XmlNode = xmlMeld.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        ProgressBar1.Maximum = mainNode.ChildNodes.Count   'show new progress
        For P = 1 To mainNode.ChildNodes.Count
            If P <> 0 Then
                ProgressBar1.Value = P
                ToolTipStats = ExtractSourceFirstName(xmlMeld, P) & " " & ExtractSourceLastName(xmlMeld, P) & vbCrLf & "   " & ExtractSourceStats(xmlMeld, P) & vbCrLf & "   " & ExtractSourceRetro(xmlMeld, P)
                lstViewMeldPlayers.Items.Add(ExtractSourceName(xmlMeld, P))
                ' The list is cleared first, so the item just added sits at the 0-based index P -
                ' 1.
                lstViewMeldPlayers.Items(P - 1).ToolTipText = ToolTipStats
            End If
        Next
        ProgressBar1.Value = 0
        lstViewMeldPlayers.EndUpdate()

    End Sub
End Class
