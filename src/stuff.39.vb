' Builds an HTML statistics page for the teams selected in Tm over a range of schedule sets,
' writes it to tmp.htm in the startup folder and shows it in the WebBrowser. Each week result from
' ExtractSchedStreak goes to ExtractHitTime together with the lines and TotalGames arrays. Those
' arrays are then passed, per team, to ShowStatsExtractedTimeHTML to build the page body.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Xml
Imports System.Xml.XPath
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Partial Module stuff

    Sub ExtractedStatsHTMLHitTime(pb As ToolStripProgressBar, tb As TextBox, lblFileName As Label, lblInfo As ToolStripTextBox, _
                         wb As WebBrowser, chk As CheckBox, chk2 As CheckBox, chk3 As CheckBox, Tm() As Boolean, SchedSetRange() As Integer)

        Dim S As String = ""
        Dim i, j As Short
        Dim temp As String
        Dim header As String
        Dim footer As String
        Dim pid As String
        Dim exepath As String = ""
        Dim fn As String = ""
        Dim FileNumber As Short = FreeFile()
        Dim html As String = ""

        Dim TotalGames As Integer()
        ReDim TotalGames(80)

        temp = ""
        Dim hit(PlayerLast) As Boolean
        Dim lines(PlayerLast, 100) As Integer

        For i = SchedSetRange(1) To SchedSetRange(2)
            Application.DoEvents()
            ' Weeks are tried from 1 upward, and only a "fail" result ends the loop by setting j
            ' back to 0, so the next set also starts at week 1. A "not-played" week is skipped,
            ' and an empty result is ignored.
            Do
                j = j + 1
                temp = ExtractSchedStreak(i, j)
                If temp = "fail" Then
                    j = 0
                ElseIf temp = "not-played" Then
                    j = j
                ElseIf temp <> "" Then
                    lblInfo.Text = temp
                    ExtractHitTime(temp, lines, pb, lblInfo, SchedSetRange, Tm, TotalGames)
                End If
            Loop Until j = 0 'repeat until last week of the series
        Next i

        ' The page title joins the league name and season taken from xmlBB.
        header = "<HTML>" & vbCrLf & "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim _
            & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" _
            & vbCrLf & "<HEAD><link rel=""stylesheet"" title=""4SS BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf & _
            "<script src='sorttable.js'></script></HEAD>" & vbCrLf

        footer = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

        Dim xn_stats As XmlElement

        header += "<BODY>"

        ' Teams are numbered 1 to 80, matching the sizes of Tm and TotalGames.
        For j = 1 To 80
            Application.DoEvents()
            xn_stats = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & j & "]/STATS")
            If Tm(j) Then 'make sure the team is filtered for
                S &= ShowStatsExtractedTimeHTML(pb, tb, lblInfo, wb, chk, chk2, chk3, lines, j, TotalGames(j))
            End If
        Next

        html = header & vbCrLf & vbCrLf & S & vbCrLf & footer & vbCrLf

        ' The write is tried up to 11 times, and i set to -1 marks success. Closing the file
        ' number first releases a handle left open by a failed attempt. The error message is shown
        ' only when the 11th attempt fails.
        i = 0
        Do
            i += 1
            Try
                FileClose(FileNumber)
                FileOpen(FileNumber, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(FileNumber, html)
                FileClose(FileNumber)
                wb.Navigate(Application.StartupPath & "\tmp.htm")
                wb.BringToFront()
                i = -1
            Catch ex As Exception
                If i > 10 Then MessageBox.Show(ex.Message)
            End Try
            'Critical file processing: need to make sure that the file can be written before progress on
        Loop Until i = -1 Or i > 10

        ' Clears the progress bar once the page is shown or writing has given up.
        pb.Value = 0

    End Sub

End Module
