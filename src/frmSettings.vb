' Copies the settings form's control states into the shared user settings XML document (xmlUser)
' and writes it to UserFile, and copies the two wild-card counts into the league document (xmlBB),
' which is written to BBFile. The font button is separate: it stores and saves the play-by-play
' font size at once. The select-all and select-none buttons check or uncheck team list items whose
' slot in TeamNames is filled.
Imports System.Xml

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both save buttons. Each XPath is used directly, so every listed node must already
    ''' exist in xmlUser. Checkboxes become "1" or "0", and nothing is saved to disk until the last
    ''' line.
    ''' </summary>
    Private Sub btnSaveSettings_Click(sender As Object, e As EventArgs) Handles btnSaveSettings.Click, btnSaveSettings2.Click
        ' The attribute goes on the ManualDiceRoll element. Setting that element's InnerText
        ' further down replaces only its child nodes, so this attribute survives.
        Dim x As XmlElement = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
        If chkDisplayResultOnWinner.Checked Then
            x.SetAttribute("displayRNonWinningPlayer", "1")
        Else
            x.SetAttribute("displayRNonWinningPlayer", "0")
        End If
        ' UsePOverusage lives on the UseInjuries element. A checked box with numOverusage at 3
        ' stores "3", and unchecked stores "0", so zero means the rule is off. The InnerText write
        ' to UseInjuries below keeps this attribute.
        x = xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries")
        If chkUsePitcherOverageRules.Checked Then
            x.SetAttribute("UsePOverusage", numOverusage.Value.ToString)
        Else
            x.SetAttribute("UsePOverusage", "0")
        End If
        If chkDeadBallEra.Checked Then
            ' The numeric control value is turned into text by an implicit conversion. 0 is
            ' written when the era option is off.
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText = numDeadBallEraRun.Value
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra").InnerText = 0
        End If
        If chkCompileImmediately.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats").InnerText = 0
        End If
        If chkDeleteAfterCompile.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats").InnerText = 0
        End If
        If chkAutPlace.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace").InnerText = 0
        End If
        If chkHold.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold").InnerText = 0
        End If
        If chkFirstNames.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst").InnerText = 0
        End If
        If chkManualDiceRoll.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll").InnerText = 0
        End If
        If chkBallStrike.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence").InnerText = 0
        End If
        If chkDisplayPitcher.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher").InnerText = 1
            ' If neither radio button is checked, DisplayPitcherPos keeps its previous value. 1
            ' means centre, 2 means right, and 0 is written below when the pitcher is hidden.
            If rdoPitcherCenter.Checked Then
                xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText = 1
            End If
            If rdoPitcherRight.Checked Then
                xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText = 2
            End If
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher").InnerText = 0
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos").InnerText = 0
            ' The radios are cleared so the form matches the stored 0.
            rdoPitcherCenter.Checked = False
            rdoPitcherRight.Checked = False
        End If
        If chkInjuries.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries").InnerText = 0
        End If
        If chkDisplayFielder.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder").InnerText = 0
        End If
        If Me.chkUseScheduleLineups.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups").InnerText = 0
        End If
        If chkUseAsPlayedSchedule.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText = 0
        End If
        If chkUseWeatherOuts.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts").InnerText = 0
        End If
        If chkUseAutoPlayGraphics.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics").InnerText = 0
        End If
        ' These numeric values go through implicit conversion, which uses the current culture,
        ' unlike the font size below.
        xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus").InnerText = numFbBrkBonus.Value
        xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay").InnerText = numPBPDelayNormal.Value
        xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay").InnerText = Me.numPBPDelayAutoPlay.Value
        xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelaySchedule").InnerText = Me.numPBPDelaySchedule.Value
        ' Invariant culture keeps the dot separator, so 8.25 is stored as "8.25". Val at the font
        ' button reads only that form. The size is taken from lblFont, which the font button
        ' updates.
        xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText = Me.lblFont.Font.Size.ToString(System.Globalization.CultureInfo.InvariantCulture)
        If rdoPBPHighlightYes.Checked Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText = 1
        Else
            xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight").InnerText = 0
        End If
        ' Writes the whole document, so edits made elsewhere in xmlUser are saved too.
        xmlUser.Save(UserFile)
    End Sub
    Private Sub tbBtnExit_Click(sender As Object, e As EventArgs) Handles tbBtnExit.Click
        ' Options are saved before the form closes.
        SaveOptions()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The size is written and saved as soon as the dialog is accepted, without waiting for a save
    ''' button. Only the size is kept: the label is rebuilt with a fixed family, and the size is
    ''' read back from the XML text through Val.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If FontDialog1.ShowDialog = DialogResult.OK Then
            xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText = FontDialog1.Font.Size.ToString(System.Globalization.CultureInfo.InvariantCulture)
            xmlUser.Save(UserFile)
            Me.lblFont.Font = New Font("Microsoft Sans Serif", Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText.Trim))
        End If
    End Sub

    Private Sub tbBtnHelp_Click(sender As Object, e As EventArgs) Handles tbBtnHelp.Click
        ' Helptopic is set before the help form is created and shown.
        Helptopic = 501
        Dim h As New frmHelp
        h.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        h.Dispose()
    End Sub

    ''' <summary>
    ''' League settings live in xmlBB and are saved through SaveBBFile, separately from the user
    ''' settings file.
    ''' </summary>
    Private Sub btnSaveSettings3_Click(sender As Object, e As EventArgs) Handles btnSaveSettings3.Click
        Dim x As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
        x.SetAttribute("wildCardLg1", numWildCardLg1.Value.ToString)
        x.SetAttribute("wildCardLg2", numWildCardLg2.Value.ToString)
        SaveBBFile(xmlBB, BBFile)
    End Sub
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        Dim i As Integer

        ' TeamNames is indexed from 1 to 80, while list items start at 0, so slot i maps to item i
        ' - 1 (team 1 is item 0). Empty slots are skipped, which leaves their items unchanged.
        For i = 1 To 80
            If TeamNames(i) <> "" Then
                Me.lstTeams.SetItemChecked(i - 1, True)
            End If
        Next
    End Sub
    Private Sub btnSelectNone_Click(sender As Object, e As EventArgs) Handles btnSelectNone.Click
        Dim i As Integer
        ' Same mapping as select-all, clearing the check marks instead.
        For i = 1 To 80
            If TeamNames(i) <> "" Then
                Me.lstTeams.SetItemChecked(i - 1, False)
            End If
        Next
    End Sub
End Class
