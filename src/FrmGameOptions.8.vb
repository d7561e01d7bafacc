' Drives the game options form. Each coach and game-mode radio button shows a check image only
' while it is checked. The font button saves the play-by-play font size to the user XML file.
' Checking players in the visitor or home list view goes through UpdateRosterList, which rebuilds
' ListRosters, marks each PLAYER node active or not in xmlBB, and clears lineup slots whose
' players are no longer active, before CheckCount runs. TurnOffChecked lets other code change list
' checks without starting that rebuild.
Imports System.Xml

Partial Public Class frmGameOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the four coach buttons through late binding on sender. The old image is disposed
    ''' before a new one is loaded, so the file opened by Image.FromFile is released. An unchecked
    ''' button, or a missing Check.png, leaves no image.
    ''' </summary>
    Private Sub rdoVCoachHum_CheckedChanged(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles rdoHCoachAI.CheckedChanged, _
                                                    rdoHCoachHum.CheckedChanged, _
                                                    rdoVCoachAI.CheckedChanged, _
                                                    rdoVCoachHum.CheckedChanged

        Dim Mysource As String

        'Check to see if control is checked 

        Mysource = Application.StartupPath & "\Pics\Help\Check.png"

        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        If sender.checked = True Then
            If IO.File.Exists(Mysource) Then
                ' Backslashes become the platform's directory separator before loading.
                sender.BackgroundImage = Image.FromFile(Mysource.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                sender.BackgroundImage = Nothing
            End If

        Else
            sender.BackgroundImage = Nothing
        End If
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click

        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The invariant culture always writes the size with a "." decimal point (for example
            ' "9.75"), whatever the locale. The XML is saved at once.
            xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText = FontDialog1.Font.Size.ToString(System.Globalization.CultureInfo.InvariantCulture)
            xmlUser.Save(UserFile)
            ' The label font is read back from the XML through Val, which parses the "." form, so
            ' 9.75 comes back as 9.75.
            Me.lblFont.Font = New Font("Microsoft Sans Serif", Val(xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont").InnerText.Trim))
        End If

    End Sub

    ''' <summary>
    ''' Same check-image logic for the normal and helper game modes.
    ''' </summary>
    Private Sub rdoGameNormal_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles rdoGameHelper.CheckedChanged, _
                                                 rdoGameNormal.CheckedChanged

        Dim Mysource As String

        'Check to see if control is checked 

        Mysource = Application.StartupPath & "\Pics\Help\Check.png"
        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        If sender.checked = True Then
            If IO.File.Exists(Mysource) Then
                sender.BackgroundImage = Image.FromFile(Mysource.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                sender.BackgroundImage = Nothing
            End If

        Else
            sender.BackgroundImage = Nothing
        End If

    End Sub

    Private Sub rdoGameAuto_CheckedChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles rdoGameAuto.CheckedChanged, _
                                                 rdoGameRunSched.CheckedChanged


        Dim Mysource As String

        'Check to see if control is checked 

        Mysource = Application.StartupPath & "\Pics\Help\Check.png"
        If sender.BackgroundImage IsNot Nothing Then sender.BackgroundImage.Dispose()
        If sender.checked = True Then
            If IO.File.Exists(Mysource) Then
                sender.BackgroundImage = Image.FromFile(Mysource.Replace("\", IO.Path.DirectorySeparatorChar))
            Else
                sender.BackgroundImage = Nothing
            End If

        Else
            sender.BackgroundImage = Nothing
        End If

        ' Choosing auto or run-schedule then clicks both AI coach buttons, which raises their
        ' Click and CheckedChanged handlers.
        rdoVCoachAI.PerformClick()
        rdoHCoachAI.PerformClick()

    End Sub


    ''' <summary>
    ''' Hm picks the row of ListRosters (1 for visitor, 2 for home). s2 is the prefix passed to the
    ''' lineup helpers.
    ''' </summary>
    Private Sub UpdateRosterList(ByVal Tm As Short)  'Tm Home Visitor, NeuTral , PlayerID, player row, 
        Dim TempS1(), s2 As String
        Dim i, j, k As Short
        Dim lv As ListView
        Dim Vlines(), ID As Short
        Dim x As XmlElement
        Dim Hm As Short
        Dim TempI1(), iBase() As Short

        ' The arrays run from 0 to 100. Slot 0 is left empty, so it stays zero for the sort below.
        TempS1 = New String(100) {}
        TempI1 = New Short(100) {}
        iBase = New Short(100) {}
        Vlines = New Short(20) {}
        s2 = ""
        If Tm = Visitor Then
            lv = Me.lstViewVisitor
            Hm = 1
            s2 = "V"
            ' Vlines takes the lineup array reference, so clearing slots below changes VLineup or
            ' HLineup itself.
            Vlines = VLineup
        Else
            lv = Me.lstViewHome
            Hm = 2
            s2 = "H"
            Vlines = HLineup
        End If

        For i = 1 To 100
            ListRosters(Hm, i) = 0
            TempS1(i) = "N"
            TempI1(i) = 0
        Next i

        ' List item i-1 matches XML PLAYER[i]. Each checked nonzero ID goes into the first empty
        ' ListRosters slot, unless CheckActive reports it.
        For i = 1 To lv.Items.Count
            If lv.Items(i - 1).Checked Then
                TempS1(i) = "Y"
                ID = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & i & "]").InnerText.Trim
                If CheckActive(Hm, ID, ListRosters) = False Then
                    If ID <> 0 Then
                        For j = 1 To 100
                            If ListRosters(Hm, j) = 0 Then
                                ListRosters(Hm, j) = ID
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Next
        'now calc sort info // get old sort 
        k = 0

        ' Every PLAYER[1] to PLAYER[100] node must exist, because x is used without a check.
        For i = 1 To 100
            x = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & i & "]")
            x.SetAttribute("active", TempS1(i))

            If TempS1(i) = "Y" Then
                k = k + 1
                iBase(k) = Val(x.InnerText.Trim)
            End If

        Next
        'Sort them
        Array.Sort(iBase)
        ' The sort moves all zeros to the front, and this loop packs the nonzero IDs from slot 1.
        ' For example, active IDs 12 and 5 give ListRosters(Hm,1)=5 and ListRosters(Hm,2)=12.
        j = 0
        For i = 1 To 100
            If iBase(i) <> 0 Then
                j = j + 1
                ListRosters(Hm, j) = iBase(i)
            End If
        Next


        'now check roster to see if any variables are inactive ie position playZ in Active
        Dim k1 As Short

        ID = 0
        ' Slots 1 to 10 hold player IDs and slots 11 to 20 hold each one's position. An inactive
        ' player loses both, and their dropdown and label are reset.
        For i = 1 To 10
            ID = Vlines(i)
            If ID <> 0 Then
                If CheckActive(Hm, ID, ListRosters) = False Then
                    Vlines(i) = 0
                    ' The old position is kept in k1 before it is cleared, so DropDownPositions
                    ' still receives it.
                    k1 = Vlines(i + 10) 'clear Dest
                    Vlines(i + 10) = 0  'ClearPos2
                    DropDownPositions(0, s2, i, k1)
                    LabelizePlayer(0, s2, i)
                End If
            End If
        Next

    End Sub

    Private Sub lstViewVisitor_ItemChecked(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.ItemCheckedEventArgs) _
                                         Handles lstViewVisitor.ItemChecked

        ' Skips the rebuild while TurnOffChecked is set, for example when checks are changed by
        ' code.
        If TurnOffChecked Then Exit Sub

        UpdateRosterList(Visitor)

        ' CheckCount runs after the roster rebuild, with 1 for the visitor team.
        CheckCount(1)

    End Sub

    Private Sub lstViewHome_ItemChecked(ByVal sender As Object, _
                                         ByVal e As System.Windows.Forms.ItemCheckedEventArgs) _
                                         Handles lstViewHome.ItemChecked

        If TurnOffChecked Then Exit Sub

        UpdateRosterList(Home)
        'write to ListRosters Home Primary
        CheckCount(2)
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click

        Dim i As Integer

        ' TeamNames(i) maps to lstTeams item i-1. Empty names are skipped, so lstTeams needs an
        ' item for each non-empty name in 1 to 80.
        For i = 1 To 80
            If Not TeamNames(i) = "" Then Me.lstTeams.SetItemChecked(i - 1, True)
        Next

    End Sub

    Private Sub btnSelectNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectNone.Click
        Dim i As Integer

        ' Same mapping as select-all, unchecking the items instead.
        For i = 1 To 80
            If Not TeamNames(i) = "" Then Me.lstTeams.SetItemChecked(i - 1, False)
        Next

    End Sub
End Class
