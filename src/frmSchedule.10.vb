' Schedule handling for the form. The two league checkboxes turn the numeric up-downs and CDTtotal
' counts into a proposed number of games. The update button counts the selected team's games and
' home games by scanning the TODAY/GAME nodes under SchedString in xmlBB. GenerateWebSched reads
' the same nodes, builds an HTML month-by-month calendar for one team, writes it to tmpCal.htm in
' the startup folder and shows it in WebBrowser1. The print and preview buttons then act on that
' page.
Option Strict On
Imports System.Xml

Partial Public Class frmSchedule
    Inherits System.Windows.Forms.Form

    Private Sub chkLeague1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLeague1.CheckedChanged

        ' League 1 is tested first, so it wins when both boxes are checked. Example: numGmsDiv 2
        ' with CDTtotal(1,1) 5 gives 2*4=8, numGmsConf 1 with 4+4+4 gives 12, and numGmsNonConf 1
        ' with sixteen gives 16, so the text is 36.
        If chkLeague1.Checked = True Then
            txtProposedGames.Text = (numGmsDiv.Value * (CDTtotal(1, 1) - 1) +
                                     numGmsConf.Value * (CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4)) +
                                     numGmsNonConf.Value * (CDTtotal(2, 1) + CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4))
                                     ).ToString()
        ElseIf chkLeague2.Checked = True Then
            txtProposedGames.Text = (numGmsDiv.Value * (CDTtotal(2, 1) - 1) +
                                     numGmsConf.Value * (CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4)) +
                                     numGmsNonConf.Value * (CDTtotal(1, 1) + CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4))
                                     ).ToString()
        Else
            ' With neither league checked the proposal falls back to zero.
            txtProposedGames.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' The body matches the chkLeague1 handler, so toggling either box recomputes the same result,
    ''' and league 1 still takes precedence.
    ''' </summary>
    Private Sub chkLeague2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLeague2.CheckedChanged
        If chkLeague1.Checked = True Then
            txtProposedGames.Text = (numGmsDiv.Value * (CDTtotal(1, 1) - 1) +
                                     numGmsConf.Value * (CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4)) +
                                     numGmsNonConf.Value * (CDTtotal(2, 1) + CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4))
                                     ).ToString()
        ElseIf chkLeague2.Checked = True Then
            txtProposedGames.Text = (numGmsDiv.Value * (CDTtotal(2, 1) - 1) +
                                     numGmsConf.Value * (CDTtotal(2, 2) + CDTtotal(2, 3) + CDTtotal(2, 4)) +
                                     numGmsNonConf.Value * (CDTtotal(1, 1) + CDTtotal(1, 2) + CDTtotal(1, 3) + CDTtotal(1, 4))
                                     ).ToString()
        Else
            txtProposedGames.Text = "0"
        End If
    End Sub

    Private Sub btnUpdateNumberOfGames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateNumberOfGames.Click
        Dim Tm, T, G As Short
        Dim SchedTodayScore As XmlElement
        Dim NumGmsScheduled, NumGmsScheduledHome As Integer

        ' Team numbers are one-based list positions. With nothing selected, SelectedIndex is -1
        ' and Tm becomes 0.
        Tm = CShort((lstTeams.SelectedIndex + 1))
        For T = 1 To 365
        ' At most 50 games per day are read for each of 365 days. Exit For leaves only the game
        ' loop, so a day that ends early does not stop later days.
        For G = 1 To 50
            SchedTodayScore = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & T & "]/GAME[" & G & "]"), XmlElement)
            If SchedTodayScore Is Nothing Then
                Exit For
            Else
                ' Val returns a Double compared against the Short Tm. A game whose VIS and HOM are
                ' both Tm is counted twice.
                If (Tm = Val(SchedTodayScore.GetAttribute("VIS"))) Then
                    NumGmsScheduled = NumGmsScheduled + 1
                End If

                ' Only the HOM match feeds the home counter, so home games are a subset of the
                ' total.
                If (Tm = Val(SchedTodayScore.GetAttribute("HOM"))) Then
                    NumGmsScheduled = NumGmsScheduled + 1
                    NumGmsScheduledHome = NumGmsScheduledHome + 1
                End If
            End If

        Next G
        Next T


        txtNumGmsScheduled.Text = (NumGmsScheduled).ToString
        txtNumGmsScheduledHome.Text = (NumGmsScheduledHome).ToString
    End Sub

    ''' <summary>
    ''' Builds the team's calendar in two passes. The first collects up to two home and two away
    ''' opponents per day into CalArray. The second walks all 365 days, opening a table at each
    ''' month's first game day and emitting one cell per day.
    ''' </summary>
    Private Sub GenerateWebSched(ByVal Tm As Short)
        Dim GetJump As Integer
        Dim ThisMonth As Short = 0
        Dim ThisDay As Integer
        Dim ThisDate As Date
        Dim Dow As Integer
        Dim GmsEntered As Boolean = False
        Dim t, g, tmpMonth, lastMonth As Short
        ' CalArray(day, slot, side): slot 0 or 1 holds a first or second game that day. Side 0 is
        ' a home game storing the visitor, and side 1 is an away game storing the home team. A
        ' third game on the same side overwrites slot 1.
        Dim CalArray(365, 1, 1) As Short
        Dim hStr, bStr, fStr, rowTmp, rowEnd, rowToday As String
        Dim fno As Integer
        Dim ThisRow As Short
        Dim Wait As Integer

        ' The stylesheet link is relative, so BBStyleSheetStats.CSS must sit beside tmpCal.htm in
        ' the startup folder.
        hStr = "<HTML>" & vbNewLine & "<TITLE>" & TeamNames(Tm) & " Schedule</TITLE>" & vbNewLine & "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbNewLine & "</HEAD>" & vbNewLine & "<BODY>"
        fStr = "</BODY>" & vbNewLine & "</HTML>" & vbNewLine

        ' Weekday headers run Sunday to Saturday, matching DayOfWeek values 0 through 6 used for
        ' padding and row ends.
        rowEnd = Th("S", 0, 0) & Th("M", 0, 0) & Th("T", 0, 0) & Th("W", 0, 0) & Th("R", 0, 0) & Th("F", 0, 0) & Th("S", 0, 0) & vbNewLine
        bStr = ""
        rowTmp = ""
        rowToday = ""

        If fno <> 0 Then
            FileClose(fno)
        End If
        fno = FreeFile()                    ' Get unused file number   

        bStr = bStr & "<H6 ALIGN=""" & "right" & """>" & TeamNames(Tm) & " Schedule<H6>" & vbNewLine


        ' A missing schedule node or jump attribute makes this line throw before any HTML is
        ' written.
        GetJump = CInt(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString).Attributes("jump").InnerText.Trim))
        Dim SchedTodayScore As XmlElement
        SchedTodayScore = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & GetJump & "]"), XmlElement)
        ThisDate = CDate(SchedTodayScore.GetAttribute("THISDATE").Trim)
        ' Copy games including Tm to CalArray. This 3-D array contains GmNo then Vis/Hom
        For t = 1 To 365
            For g = 1 To 50
                SchedTodayScore = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & t & "]/GAME[" & g & "]"), XmlElement)
                If SchedTodayScore Is Nothing Then
                    Exit For
                Else

                    ThisDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & t & "]").Attributes("THISDATE").InnerText.Trim)
                    Dow = CInt(ThisDate.DayOfWeek)
                    ' The home check comes first, and the visitor check only runs in Case Else.
                    Select Case Val(SchedTodayScore.GetAttribute("HOM").Trim)
                        Case Tm
                            If (CalArray(t, 0, 0) <> 0) Then
                                CalArray(t, 1, 0) = CType(Val(SchedTodayScore.GetAttribute("VIS").Trim), Short)
                            Else
                                CalArray(t, 0, 0) = CType(Val(SchedTodayScore.GetAttribute("VIS").Trim), Short)
                            End If
                        Case Else
                            If Val(SchedTodayScore.GetAttribute("VIS").Trim) = Tm Then
                                If CalArray(t, 0, 1) <> 0 Then
                                    CalArray(t, 1, 1) = CType(Val(SchedTodayScore.GetAttribute("HOM").Trim), Short)
                                Else
                                    CalArray(t, 0, 1) = CType(Val(SchedTodayScore.GetAttribute("HOM").Trim), Short)
                                End If
                            End If
                    End Select
                End If
            Next g
        Next t


        'zero values
        GetJump = 0
        lastMonth = 0
        ThisMonth = 0
        Dim i As Integer
        For t = 1 To 365
            ' Every one of the 365 TODAY elements needs a THISDATE attribute here. A missing day
            ' returns Nothing and the attribute access throws.
            ThisDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & t & "]").Attributes("THISDATE").InnerText.Trim)
            tmpMonth = CType(ThisDate.Month, Short)
            Dow = CInt(ThisDate.DayOfWeek)
            ThisDay = ThisDate.Day
            rowToday = "<b>" & ThisDay & "</b><br>"

            GmsEntered = False
            ' Home entries (i=0) are listed before away entries (i=1), which are prefixed with
            ' "@". The first entry of a day replaces rowTmp, and later ones append to it.
            For i = 0 To 1
                For g = 0 To 1
                    If i = 0 And CalArray(t, g, i) <> 0 Then
                        rowTmp = If(GmsEntered, rowTmp, "") & TeamInitials(CalArray(t, g, 0)) & "<br>"
                        GmsEntered = True
                    ElseIf i = 1 And CalArray(t, g, i) <> 0 Then
                        rowTmp = If(GmsEntered, rowTmp, "") & "@" & TeamInitials(CalArray(t, g, 1)) & "<br>"
                        GmsEntered = True
                    End If
                Next g
            Next i

            ' Each later month table closes the open one and increments ThisRow. When ThisRow
            ' reaches 3 a page break is inserted and the count resets, so three months fit per
            ' printed page.
            If tmpMonth <> lastMonth And GmsEntered = True Then
                If ThisMonth <> 0 Then
                    bStr = bStr & "</TABLE>" & vbNewLine & "<p>" & vbNewLine
                    ThisRow = CType(ThisRow + 1, Short)
                    If ThisRow >= 3 Then
                        bStr = bStr & "<P style=""page-break-before: always"">" & vbNewLine
                        ThisRow = CType(0, Short)
                    End If
                End If
                ThisMonth = tmpMonth
                bStr = bStr & "<TABLE width='95%'>" & vbNewLine

                bStr = bStr & "<tr>" & Th(MonthName(ThisDate.Month, False), 7, 0) & "</tr>" & vbNewLine

                bStr = bStr & "<tr>" & rowEnd & "</tr>" & vbNewLine


            ElseIf tmpMonth <> lastMonth And GmsEntered = False Then
                ' A month whose day has no games leaves lastMonth unchanged, so the month check
                ' fires again on each following day until one has a game.
                ThisMonth = 0
            End If

            If tmpMonth <> lastMonth And ThisMonth <> 0 Then
                ' CloseMonth
                For g = 1 To CShort(Dow)
                    bStr = bStr & Td("", 0)
                Next g
                ' Any "@" marks an away game and colours the cell red. Home-only days differ from
                ' the reset value "<br>" and are coloured blue, and remaining days get a plain
                ' cell.
                If InStr(rowTmp, "@") > 0 Then
                    bStr = bStr & TdCHighlightB(rowToday & rowTmp, "red", 0)
                ElseIf rowTmp <> "<br>" Then
                    bStr = bStr & TdCHighlightB(rowToday & rowTmp, "blue", 0)
                Else
                    bStr = bStr & Td(rowToday & rowTmp, 0)
                End If

                lastMonth = tmpMonth
                rowTmp = "<br>"
                ' Saturday (Dow 6) ends the table row.
                If Dow = 6 Then
                    bStr = bStr & "</tr>" & vbNewLine
                End If
            ElseIf ThisMonth <> 0 Then

                If InStr(rowTmp, "@") > 0 Then
                    bStr = bStr & TdCHighlightB(rowToday & rowTmp, "red", 0)
                ElseIf rowTmp <> "<br>" Then
                    bStr = bStr & TdCHighlightB(rowToday & rowTmp, "blue", 0)
                Else
                    bStr = bStr & Td(rowToday & rowTmp, 0)
                End If

                ' CloseWeek
                rowTmp = "<br>"
                If Dow = 6 Then
                    bStr = bStr & "</tr>" & vbNewLine
                End If
            End If
        Next t
        ' Header and footer wrap the body only after all days are processed.
        bStr = hStr & bStr & fStr
        ProgressBar1.Maximum = 5
        ProgressBar1.Value = 0

        Wait = 0
        ' A successful write and navigate sets Wait to -1, which ends the loop. An exception
        ' leaves the loop at once through Exit Do.
        Do
            ProgressBar1.Value = 3
            Wait = Wait + 1

            Try
                ' OpenMode.Output replaces any earlier tmpCal.htm, and Print writes the page
                ' without appending a line break.
                FileOpen(fno, Application.StartupPath & "\tmpCal.htm", OpenMode.Output, OpenAccess.Write)
                Print(fno, bStr)
                FileClose(fno)

                WebBrowser1.Navigate(Application.StartupPath & "\tmpCal.htm")
                WebBrowser1.BringToFront()
                Wait = -1
                ProgressBar1.Value = 5
            Catch ex As Exception
                If Wait > 1000 Then MsgBox("Program cannot load tmpCal.htm file at this time.")
                Exit Do
            End Try
        Loop Until Wait > 1000 Or Wait = -1

        ProgressBar1.Value = 0

        ' The default cursor and empty status text are restored whether or not the file was
        ' written.
        Cursor = Cursors.Default
        tbTxtInfo.Text = ""
        Exit Sub
    End Sub

    ''' <summary>
    ''' Preview and print use whatever page WebBrowser1 currently shows, which is the calendar after
    ''' GenerateWebSched has run.
    ''' </summary>
    Private Sub tbBtnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnPrintPreview.Click
        WebBrowser1.ShowPrintPreviewDialog()
    End Sub
    Private Sub tbBtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnPrint.Click
        WebBrowser1.ShowPrintDialog()
    End Sub

End Class
