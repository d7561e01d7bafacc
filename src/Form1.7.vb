' Imports players into the current league from another league file and handles the schedule-choice
' radio buttons, a demo message, team melding and team copying, working on the league document
' xmlBB and the user settings document xmlUser. The import loads the other file into xmlBBImport,
' empties the current rosters and saves, marks players and saves, then refills rosters by matching
' team initials and each player's retro attribute across the two files. The schedule handler
' stores the choice in the user file and sets SchedString, the schedule node name used afterwards.
' Melding reloads the league from disk once its dialog closes.
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Vars"
#End Region


#Region " Menu Actions"
#Region " File "
    Private Sub mnuImportPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportPlayers.Click
        Dim I, X, Y, Z As Short
        Dim RetroRef As String = ""
        ' Indexed 1 to PlayerLast with slot 0 unused; despite the name it is filled from the
        ' current league, not from the import file.
        Dim ImportPlayerRetroRef(PlayerLast) As String
        Dim Ans As DialogResult
        Dim xn As XmlNode
        Dim Found As Boolean = False
        Dim TeamName As String = ""
        Dim Par(2) As String
        Dim t As XmlElement

        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "4th Street Baseball Files|*.X4BB"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Load the Import In File
            ImportBBFile = OpenFileDialog1.FileName
            If BBFile = "" Then
                Exit Sub
            End If
            Dim Count As Short
            ' Count starts at 0, so loading is tried up to 11 times; Found is set only after the
            ' league name is read, and an earlier failure just repeats the attempt.
            Do
                Count = Count + 1
                Try
                    xmlBBImport.Load(ImportBBFile)
                    TeamName = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim
                    Found = True
                    xn = xmlBBImport.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
                    ' Set from the number of player nodes in the import file.
                    ImportPlayerLast = xn.ChildNodes.Count
                Catch ex As Exception
                    If Count > 10 Then
                        MsgBox("Unable to load file.  Please try again." & ImportBBFile)
                        MsgBox(ex.Message)
                        Me.Cursor = Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                    Exit Try
                End Try
            Loop Until Found = True
            'Are we sure
            Ans = MsgBox("Are you sure you want to import players from " & TeamName & " teams to teams in " & LeagueName & "?", MsgBoxStyle.OkCancel, "Import Players?")
            ' MsgBox returns a MsgBoxResult, compared here by value with DialogResult.Cancel.
            If Ans = Windows.Forms.DialogResult.Cancel Then ' the user does not want to import players
                Exit Sub
            End If
            Ans = MsgBox("This process will remove all players from current teams before proceeding.", MsgBoxStyle.OkCancel, "Import Players?")
            If Ans = Windows.Forms.DialogResult.Cancel Then ' the user does not want to import players
                Exit Sub
            End If

            ' Empties slots 1 to 100 of teams 1 to 80 by setting player 0, an empty retro and
            ' active N; XPath positions are 1-based, so the loops start at 1.
            ProgressBar1.Maximum = 80
            For X = 1 To 80
                System.Windows.Forms.Application.DoEvents()
                ProgressBar1.Value = X
                'Clear all players from the current teams.
                For Z = 1 To 100
                    t = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & X & "]/PLAYERS/PLAYER[" & Z & "]")
                    t.InnerText = "0"
                    t.SetAttribute("retro", "")
                    t.SetAttribute("active", "N")
                Next
            Next
            ' The emptied rosters are written to the league file before any player is changed.
            SaveBBFile(xmlBB, BBFile)
            '********end of remove players
            ProgressBar1.Maximum = PlayerLast
            For X = 1 To PlayerLast
                Application.DoEvents()
                ProgressBar1.Value = X

                ' Every player from 1 to PlayerLast gets status1 A before the rosters are
                ' refilled.
                t = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & X & "]")
                t.SetAttribute("status1", "A")
            Next
            SaveBBFile(xmlBB, BBFile)
            Me.Cursor = Windows.Forms.Cursors.WaitCursor
            '***** Now get all player's RetroRef from the Current League data set
            ProgressBar1.Maximum = PlayerLast
            For X = 1 To PlayerLast
                Application.DoEvents()
                ProgressBar1.Value = X
                ' Builds a lookup from player number to retro reference so rosters can be rebuilt
                ' by reference instead of by number.
                ImportPlayerRetroRef(X) = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & X & "]").Attributes("retro").InnerText.Trim
            Next
            ' All three entries stay 0 and the same array is passed to every AddMan call.
            For X = 0 To 2
                Par(X) = "0"
            Next
            '******find the teams in the import data
            ProgressBar1.Maximum = 80
            tbTxtInfo.Text = "Importing Teams..."
            For I = 1 To 80
                Application.DoEvents()
                ProgressBar1.Value = I
                tbTxtInfo.Text = "Importing " & TeamInitials(I) & "..."
                ' Initials match ignoring case, and a current team with empty initials never
                ' matches.
                For X = 1 To 80
                    t = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & X & "]/TEAMINITIALS")
                    If UCase(TeamInitials(I)) = UCase(t.InnerText.Trim) And TeamInitials(I) <> "" Then
                        For Z = 1 To 100 '**********Get this teams roster**
                            t = xmlBBImport.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & X & "]/PLAYERS/PLAYER[" & Z & "]")
                            RetroRef = t.GetAttribute("retro").Trim
                            If RetroRef <> "" Then ' IF retroref has a value then find him and add him to this roster
                                ' Linear search in player order; for example, if import slot 5 has
                                ' retro ref r1 and current player 57 is the first with r1, AddMan
                                ' gets this team and 57.
                                For Y = 1 To PlayerLast
                                    If RetroRef = ImportPlayerRetroRef(Y) Then
                                        'add this player to the team's roster
                                        AddMan(I, Y, Par)
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                        ' Only the first import team with matching initials is used for this
                        ' current team.
                        Exit For
                    End If
                Next
            Next
            SaveBBFile(xmlBB, BBFile)
            ProgressBar1.Value = 0
            tbTxtInfo.Text = "Import complete!"
            Me.Cursor = Windows.Forms.Cursors.Default
        End If
    End Sub
#End Region '**** file


#Region "Help"

#End Region

#End Region '**** menu actions


#Region "Form Events other that Menu Actions"
    Private Sub rdoUseOriginalSched_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUseOriginalSched.CheckedChanged, rdoUseAsPlayedSched.CheckedChanged
        Dim imagePath As String = Application.StartupPath & "\Pics\Help\Check.png"
        ' Both radio buttons share this handler; sender is late-bound, and the old image is
        ' disposed before a new one is assigned.
        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        If sender.checked = True Then
            If IO.File.Exists(imagePath) Then
                sender.BackgroundImage = System.Drawing.Image.FromFile(imagePath.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                sender.BackgroundImage = Nothing
            End If
        Else
            sender.BackgroundImage = Nothing
        End If


        Dim t As XmlElement
        t = xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule")
        ' The stored value follows rdoUseAsPlayedSched alone, whichever button raised the event,
        ' so the result is the same when both fire.
        If rdoUseAsPlayedSched.Checked = True Then
            t.InnerText = "1"
        Else
            t.InnerText = "0"
        End If
        xmlUser.Save(UserFile)
        ' The flag and node name come from the saved text: 1 selects SCHEDDATAB, anything else
        ' SCHEDDATA.
        If Val(t.InnerText.Trim) = 1 Then
            UseAsPlayedSched = True
            SchedString = "SCHEDDATAB"
        Else
            UseAsPlayedSched = False
            SchedString = "SCHEDDATA"
        End If
        ' A record number of 0 means no schedule entry is shown, so nothing is redrawn.
        If SchedCurrentRecord <> 0 Then
            ShowSched(SchedCurrentRecord)
        End If
    End Sub

    '		************Messages************************
    Private Sub mnuDemoMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDemoMessage.Click

        MsgBox(txtDemoInfo.Text)
    End Sub

    '*************MELD TEAMS ***************
    Private Sub tbBtnMeld_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnMeld.Click
        Dim xn As XmlNode
        frmMeld.ShowDialog()
        ' The league is read back from BBFile after the dialog closes, and PlayerLast is recounted
        ' from the reloaded player nodes before ShowLeague redraws.
        xmlBB.Load(BBFile)
        xn = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        PlayerLast = xn.ChildNodes.Count
        ShowLeague()
    End Sub

    Private Sub mnuCopyTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyTeam.Click
        ' Only the team's record number is kept. Pasting is enabled only after a copy of a
        ' selected slot (a value of 0 or less means none is selected).
        If TeamCurrentRecord <= 0 Then
            Exit Sub
        End If
        CopyTeamCurrent = TeamCurrentRecord
        mnuPasteTeam.Enabled = True
    End Sub
#End Region

End Class
