' Handles the main form's File menu, program exit, and two checks run against the loaded league
' data and a web file. Opening sets the shared BBFile path, either from a file dialog or from a
' Recent entry in the user settings document xmlUser, and then calls OpenFile(1).
' UpdateGenerationStatus reads per-area flags from the PLAYERDATA element of the league document
' xmlBB, adds any missing flag as "0", saves the league file and lists the areas still flagged.
' UpdateProgram loads a version file from the web, copies its key code into xmlUser and compares
' its version with the running program. Exit saves xmlBB and xmlUser, closes the file numbers held
' in RecentMak and UpdateMak, and ends the process, as do the update paths that send the user to
' the support page.
Option Strict Off
Imports System.IO
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Menu Handles"

    ''' <summary>
    ''' This handler runs for both the menu command and FormClosing. Each cleanup step sits in its
    ''' own Try so one failure does not skip the later steps. The last caught exception is kept in
    ''' TempEx and shown before the program ends.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, Me.FormClosing
        ' TempEx starts as Nothing, so the message box at the end appears only if one of the three
        ' blocks caught an exception.
        Dim TempEx As Exception
        Try
            'Need to save both BBFile and UserFile!
            If BBFile <> "" Then stuff.SaveBBFile(xmlBB, BBFile)
            ' Closing a file number and resetting it to 0 marks it closed, so the later checks
            ' here and in UpdateProgram skip FileClose for it.
            If RecentMak.RecentNum <> 0 Then FileClose(RecentMak.RecentNum) : RecentMak.RecentNum = 0
            If UpdateMak.UpdateNum <> 0 Then FileClose(UpdateMak.UpdateNum) : UpdateMak.UpdateNum = 0
        Catch ex As Exception
            TempEx = ex
        End Try
        Try
            ' Repeats the UpdateNum close in a separate Try so it still runs when saving the
            ' league file or closing RecentNum threw before the first block reached it; if the
            ' first block succeeded, UpdateNum is already 0 and this does nothing.
            If UpdateMak.UpdateNum <> 0 Then FileClose(UpdateMak.UpdateNum) : UpdateMak.UpdateNum = 0
        Catch ex As Exception
            TempEx = ex
        End Try
        Try
            ' The user settings file is saved whether or not the league save failed, so changes
            ' held in xmlUser persist either way.
            xmlUser.Save(UserFile)
        Catch ex As Exception
            TempEx = ex
        End Try
        If TempEx IsNot Nothing Then MsgBox("Error while saving on exit: " & TempEx.Message)
        ' The second Collect reclaims objects whose finalizers ran during
        ' WaitForPendingFinalizers; End then stops the process at once, so a FormClosing call
        ' never returns to normal form shutdown.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        GC.Collect()
        End
    End Sub
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click, tbBtnOpen.Click
        ' The dialog starts in the program folder and lists only files with the X4BB extension.
        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            ' BBFile must be set before OpenFile(1), the shared path both open handlers use; a
            ' cancelled dialog leaves the current file unchanged.
            BBFile = OpenFileDialog1.FileName
            OpenFile(1)
        End If
    End Sub

    Private Sub mnuFile0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFile0.Click, mnuFile1.Click, mnuFile2.Click, mnuFile3.Click, mnuFile4.Click
        ' With Option Strict Off, sender.tag is late-bound and concatenated into a 1-based XPath
        ' position, so a menu item with tag 3 selects the third Recent element; a tag with no
        ' matching element leaves ndTemp as Nothing and the next line throws.
        Dim ndTemp As XmlElement = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[" & sender.tag & "]")
        BBFile = ndTemp.InnerText.Trim
        OpenFile(1)
    End Sub
#End Region
    Private Sub UpdateGenerationStatus()
        Dim ndPlayerData As XmlElement
        Dim ndPlayerData_Attr As XmlAttribute
        Dim strFld As String = ""
        Dim sinPos As Integer
        Dim bolFieldFound As Boolean(), bolInvalidData As Boolean = False
        Dim strInvalidData As String = "", strDisplayMsg As String = ""
        Dim j As Integer
        ' Indexes 1 through 11 are used and element 0 stays unused; the array starts all False, so
        ' an area counts as needing an update only when its flag reads "0".
        ReDim bolFieldFound(11) '1-9: Fielding, 10: Hitters, 11: Pitchers
        Me.Cursor = Cursors.WaitCursor
        tbTxtInfo.Text = "Checking Generation Status..."
        ' League files whose path contains "v1." skip the whole check.
        If InStr(BBFile, "v1.") > 0 Then Exit Sub
        ' Expects a PLAYERDATA element; the Select below maps 1–9 to fld1–fld9, 10 to hit and 11
        ' (Case Else) to pit.
        ndPlayerData = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        For sinPos = 1 To 11
            strFld = ""
            Select Case sinPos
                Case 1
                    If ndPlayerData.HasAttribute("fld1") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld1")
                    Else
                        ' A missing flag is created as "0", which the loop below then treats as
                        ' needing an update; the added attribute reaches disk through the save
                        ' after the loop.
                        ndPlayerData.SetAttribute("fld1", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld1")
                    End If
                Case 2
                    If ndPlayerData.HasAttribute("fld2") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld2")
                    Else
                        ndPlayerData.SetAttribute("fld2", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld2")
                    End If
                Case 3
                    If ndPlayerData.HasAttribute("fld3") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld3")
                    Else
                        ndPlayerData.SetAttribute("fld3", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld3")
                    End If
                Case 4
                    If ndPlayerData.HasAttribute("fld4") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld4")
                    Else
                        ndPlayerData.SetAttribute("fld4", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld4")
                    End If
                Case 5
                    If ndPlayerData.HasAttribute("fld5") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld5")
                    Else
                        ndPlayerData.SetAttribute("fld5", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld5")
                    End If
                Case 6
                    If ndPlayerData.HasAttribute("fld6") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld6")
                    Else
                        ndPlayerData.SetAttribute("fld6", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld6")
                    End If
                Case 7
                    If ndPlayerData.HasAttribute("fld7") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld7")
                    Else
                        ndPlayerData.SetAttribute("fld7", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld7")
                    End If
                Case 8
                    If ndPlayerData.HasAttribute("fld8") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld8")
                    Else
                        ndPlayerData.SetAttribute("fld8", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld8")
                    End If
                Case 9
                    If ndPlayerData.HasAttribute("fld9") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld9")
                    Else
                        ndPlayerData.SetAttribute("fld9", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("fld9")
                    End If
                Case 10
                    If ndPlayerData.HasAttribute("hit") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("hit")
                    Else
                        ndPlayerData.SetAttribute("hit", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("hit")
                    End If
                Case Else
                    If ndPlayerData.HasAttribute("pit") Then
                        ndPlayerData_Attr = ndPlayerData.Attributes("pit")
                    Else
                        ndPlayerData.SetAttribute("pit", "0")
                        ndPlayerData_Attr = ndPlayerData.Attributes("pit")
                    End If
            End Select
            strFld = ndPlayerData_Attr.InnerText.Trim
            ' Flag "0" marks the area and exits; "1" leaves it unmarked and sets strFld to
            ' "current" so the Loop Until ends; any other value exits with the area unmarked.
            ' Example: fld4="0", hit="1", pit="2" marks only index 4.
            Do
                Try
                    strInvalidData = strFld
                    Select Case strFld
                        Case "0"
                            bolFieldFound(sinPos) = True
                            Exit Do
                        Case "1"
                            bolFieldFound(sinPos) = False
                            strFld = "current"
                        Case Else
                            Exit Do
                    End Select
                Catch ex As Exception
                    ' On an exception the attribute is rewritten with the value read before the
                    ' Select.
                    ndPlayerData_Attr.InnerText = strInvalidData
                    Exit Do
                End Try
            Loop Until strFld = "current"
        Next
        ' Saving here persists the attributes added for missing flags even when no message is
        ' shown afterwards.
        stuff.SaveBBFile(xmlBB, BBFile)
        For j = 1 To 11
            If bolFieldFound(j) Then
                bolInvalidData = True
                ' Indexes 1–9 are passed to stuff.PosByNum as a Short to name the fielding
                ' position; 10 and 11 add fixed lines.
                If j <= 9 Then
                    strDisplayMsg = strDisplayMsg & "Fielding for " & stuff.PosByNum(CShort(j)) & vbNewLine
                ElseIf j = 10 Then
                    strDisplayMsg = strDisplayMsg & "Hitters" & vbNewLine
                Else
                    strDisplayMsg = strDisplayMsg & "Pitchers" & vbNewLine
                End If
            End If
        Next
        If bolInvalidData Then
            MsgBox("You will need to update the following:" & vbNewLine & vbNewLine _
                   & strDisplayMsg & vbNewLine & _
                   "Please visit the support page at https://support.example/pages/baseball-game-support for more details.")
            tbTxtInfo.Text = "https://support.example/pages/baseball-game-support"
        End If
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.Default
    End Sub
    Sub UpdateProgram(ByVal manualCall As Boolean)
        Dim bolUseWeb As Boolean
        Dim sinPos As Int16
        Dim strWebFile As String
        Dim strMsg As String
        Dim ndUser As XmlElement, intUpdate As Integer
        Dim xmlWebCheck As New XmlDocument
        xmlWebCheck.XmlResolver = Nothing

        strMsg = ""
        bolUseWeb = False
        Dim w As New SplashScreen1
        ' Forces TLS 1.2 for the process's outgoing connections before the web file is requested.
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        Me.Cursor = Cursors.WaitCursor
        'Check Web
        bolUseWeb = True
        If bolUseWeb Then
            strWebFile = "XMLProgramFixBB.XML"
            strWebFile = "http://www.updates.example/Baseball/Files/" & strWebFile
            ' sinPos counts attempts from 1; a successful Load sets it to -1, which both ends the
            ' loop and selects the branch below that reads the update code.
            Do
                sinPos += 1
                Try
                    xmlWebCheck.Load(strWebFile)
                    sinPos = -1
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                    ' On a failed load the stored KeyCode is overwritten with "11" and saved, in
                    ' both manual and automatic calls.
                    ndUser = xmlUser.SelectSingleNode("/USER/REGISTRATION/KeyCode")
                    ndUser.InnerText = "11"
                    xmlUser.Save(UserFile)
                    ' A manual call reports the error, tries to open the support page in the
                    ' default browser, closes open file numbers and ends the program; an automatic
                    ' call returns without a message.
                    If manualCall Then
                        MsgBox("Error attempting to read web checkup file. " & ndUser.InnerText.Trim & vbNewLine _
                               & "Attempting to send you to support page so you can manually " & vbNewLine _
                               & "check to see if an update is necessary (current program version: " & Application.ProductVersion.ToString & ")")
                        Try
                            Process.Start("https://support.example/pages/baseball-game-support")
                        Catch ex2 As Exception
                            MsgBox(ex2.ToString)
                        End Try
                        If RecentMak.RecentNum <> 0 Then FileClose(RecentMak.RecentNum)
                        If UpdateMak.UpdateNum <> 0 Then FileClose(UpdateMak.UpdateNum)
                        End
                    End If
                    Exit Sub
                End Try
            Loop Until sinPos = -1 Or sinPos > 3
        End If
        'Get Update Code
        If sinPos = -1 Then
            ndUser = xmlUser.SelectSingleNode("/USER/REGISTRATION/KeyCode")
            ' The web file's CODEKEY replaces the stored KeyCode and the user file is saved before
            ' versions are compared, so the key changes even when no new version exists; the
            ' CODEKEY and VERSION elements must be present.
            ndUser.InnerText = xmlWebCheck.SelectSingleNode("/PROGRAMDATA/CODEKEY").InnerText.Trim
            xmlUser.Save(UserFile)
            strMsg = xmlWebCheck.SelectSingleNode("/PROGRAMDATA/VERSION").InnerText.Trim
            If Application.ProductVersion = xmlWebCheck.SelectSingleNode("/PROGRAMDATA/VERSION").InnerText.Trim Then
                Me.Cursor = Cursors.Default
                If manualCall Then MsgBox("Your program is up-to-date " & ndUser.InnerText.Trim)
                tbTxtInfo.Text = "Program up-to-date"
                ProgramUpToDate = True
                Exit Sub
            End If
            If Not manualCall Then
                Try
                    ' For automatic calls, a 50 ms sleep is queued on the splash form's thread
                    ' through BeginInvoke, with 50 passed as pct; any exception, such as the form
                    ' having no window handle yet, is ignored.
                    w.BeginInvoke(New Action(Of Integer)(Sub(pct)
                                                             Thread.Sleep(50)
                                                         End Sub), 50)
                Catch ex As Exception

                End Try
            End If
            intUpdate = MsgBox("There is a new version of the program available.  Go to update page?", MsgBoxStyle.YesNo)
            ' 6 is the value MsgBox returns for Yes; choosing Yes opens the support page, closes
            ' open file numbers and ends the program, while No leaves it running with the status
            ' text set.
            If intUpdate = 6 Then
                Try
                    Process.Start("https://support.example/pages/baseball-game-support")
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
                If RecentMak.RecentNum <> 0 Then FileClose(RecentMak.RecentNum)
                If UpdateMak.UpdateNum <> 0 Then FileClose(UpdateMak.UpdateNum)
                End
            End If
            tbTxtInfo.Text = "Program update available"
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
