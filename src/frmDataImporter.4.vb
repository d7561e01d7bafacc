' Imports comma-delimited stat files and writes game lineups into the league XML. OpenCSVUniversal
' must run first: it counts the columns of the chosen file, maps each header to a stat slot in
' StatsNumber, counts the records and fills PlayerList, leaving SSFile, StatsCount, Records and
' StatsNumber set for later buttons. The starters button then rereads the same file and drops each
' field into the slot its header was mapped to. It builds a game key from slots 700 to 703 and
' stamps matching GAME nodes in xmlBB with visitor and home lineup strings before saving to
' BBFile. The form load fills the season and sets which import buttons are visible.
Imports System.Math
Imports System.IO
Imports System.Xml

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Maps a reconciliation ID column name to a code from 1 to 11, so "fg_id" gives 6. Any
    ''' unlisted name leaves i at 0, returns 0 and adds nothing to txtFoundLabels, while a match is
    ''' listed there on its own line.
    ''' </summary>
    Private Function FindReconcileNumberValue(ByVal s As String) As Short
        Dim i As Integer
        Select Case s
            Case "mlb_id"
                i = 1
            Case "bp_id"
                i = 2
            Case "bref_id"
                i = 3
            Case "cbs_id"
                i = 4
            Case "espn_id"
                i = 5
            Case "fg_id"
                i = 6
            Case "lahman_id"
                i = 7
            Case "nfbc_id"
                i = 8
            Case "retro_id"
                i = 9
            Case "yahoo_id"
                i = 10
            Case "rotowire_id"
                i = 11
        End Select
        If i <> 0 Then
            txtFoundLabels.Text += s & vbCrLf
        End If
        Return CShort(i)
    End Function
    Public Sub OpenCSVUniversal()
        Dim n As Short
        Dim fso As Object, ts As Object
        Dim ppdata As String, tlabel As String
        ' Fields are stored from index 1, and the buffer's upper bound is 1000.
        Dim Xx() As String = New String(1000) {}
        n = 0
        '**********************************************************
        'Opening CSV files for data that is column-based stats
        'Find the field names which should be in the first row

        '************************************************************
        If Val(txtSeason.Text) = 0 Then
            MsgBox("Input the season into the season text box.")
            Exit Sub
        End If
        OpenFileDialog1.InitialDirectory = FilePath
        OpenFileDialog1.Title = "Open Comma Delimitted Text File"
        OpenFileDialog1.Filter = "Comma Delimitted Files|*.CSV"
        OpenFileDialog1.FileName = "*.CSV"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            SSFile = OpenFileDialog1.FileName
            If SSFile = "*.CSV" Or SSFile = "" Or SSFile = Nothing Then Exit Sub
            ' The bar counts three phases: header counted, file opened, records read.
            ProgressBar1.Maximum = 3
            If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            'find out the layout
            'open the file and read the file structure
            fso = CreateObject("Scripting.FileSystemObject")
            With fso
                ts = .OpenTextFile(SSFile, 1)
            End With
            ' Only the first line is read here. Its comma-separated parts set StatsCount, so
            ' "a,b,c" gives 3, and every record is then read as exactly that many fields.
            tlabel = ts.ReadLine
            ts.Close()
            Dim asplit() As String
            asplit = Split(tlabel, ",", -1, CompareMethod.Text)
            For Each ppdata In asplit
                n += 1
            Next
            StatsCount = n

            ProgressBar1.Value = 1
            'start reading the file to gather the stats labels
            SSNum = FreeFile()
            ' The file is reopened with the VB file functions so Input can read field by field
            ' from the top, header included.
            Try
                FileOpen(SSNum, SSFile, OpenMode.Input)
            Catch
                MsgBox("Could not open file.")
                ProgressBar1.Value = 0
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try

            ProgressBar1.Value = 2
            Records = 0
            txtFoundLabels.Clear()
            Try
                ' Records counts every line including the header, so a header plus 162 data rows
                ' gives 163. Only the first line's values are looked up, turning each header label
                ' into the stat slot its column feeds. A read error jumps to the message with the
                ' current record number, keeping the slots mapped so far.
                Do Until EOF(SSNum)
                    Application.DoEvents()
                    Records += 1
                    For n = 1 To StatsCount
                        Input(SSNum, Xx(n))

                        If Records = 1 Then
                            StatsNumber(n) = FindStatsNumberValue(Xx(n))
                        End If
                    Next n
                Loop
                ProgressBar1.Value = 3
            Catch
                MsgBox("File is corrupt on line " + Records.ToString + ".")
            End Try
            txtFoundLabels.Text += "Total Records: " & Records.ToString & " Total Stats per Record: " & StatsCount.ToString
            lblFileName.Text = SSFile

            FileClose(SSNum)
            ' Each player's ExtractRetro result is kept in PlayerList under the same index.
            ProgressBar1.Maximum = PlayerLast
            'extract the RETRO_ID PLAYER_IDs for each player and save them for later use
            For n = 1 To PlayerLast
                ProgressBar1.Value = n
                PlayerList(n) = ExtractRetro(n)
            Next n
            ProgressBar1.Value = 0
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub tbBtnGmStarters_Click(sender As Object, e As EventArgs) Handles tbBtnGmStarters.Click
        ' One row by stat slot, 0 to 800, reset to "0" for each row so a slot with no column in
        ' the file reads as "0".
        Dim w = New String(800) {}
        Dim m As Integer
        Dim rr As Integer
        Dim adate As String = ""
        Dim [cdate] As String = ""
        Dim h As Integer
        Dim i As Integer, j As Integer

        Dim aLine As XmlElement
        Dim k As Integer
        Dim aNode As XmlNode
        Dim GStarter(1, 20) As Short
        ' Indexed by schedule day, game position and side, where 0 is the visitor lineup and 1 the
        ' home lineup.
        Dim GS(365, 50, 1) As String
        Dim IDFound As String = ""
        Dim GmIDX As String = ""
        ' Day of the last match. Later searches start there, so a game scheduled on an earlier day
        ' than the previous match is not found.
        Dim startingday As Short = 1
        Dim IDCode As Integer

        FileClose(SSNum)
        ' Relies on Records, SSFile, StatsCount and StatsNumber left by OpenCSVUniversal.
        ProgressBar1.Maximum = CInt(Records)

        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        Try
        While Not EOF(SSNum)
            Application.DoEvents()
            For m = 0 To 800
                w(m) = "0"
            Next m
            h += 1
            ' The wrap keeps ProgressBar1.Value from passing its maximum of Records.
            If h > Records Then h = 1
            ProgressBar1.Value = h
            lblCount.Text = h.ToString & "/" & Records.ToString
            For m = 1 To StatsCount
                ' Each column lands in the slot its header was mapped to; the header line is
                ' processed as a row like any other.
                Input(SSNum, w(StatsNumber(m)))
            Next m
            ' The key is searched in SCHEDDATA and then SCHEDDATAB, so a game present in both
            ' sections is updated in both.
            For rr = 1 To 2
                If rr = 1 Then
                    IDFound = "SCHEDDATA"
                Else
                    IDFound = "SCHEDDATAB"
                End If
                If w(700 + 1) = "0" Then
                    w(700 + 1) = "1"
                End If
                ' With LeagueInitials "AL", w(700) "d", FindTeam results 3 and 12 and w(701) "2",
                ' the key is "AL-d0312021", compared against each GAME node's trimmed text.
                GmIDX = LeagueInitials & "-" & w(700).Trim & Format(FindTeam(w(700 + 2)), "00") & Format(FindTeam(w(700 + 3)), "00") & "0" & w(700 + 1) & "1"
                IDCode = 0
                For j = startingday To 365
                    'go to today
                    aNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & IDFound & "/TODAY[" & j & "]")
                    If aNode Is Nothing Then Exit For
                    'find each game in the "slot"
                    For k = 1 To aNode.ChildNodes.Count
                        aLine = xmlBB.SelectSingleNode("/LEAGUEDATA/" & IDFound & "/TODAY[" & j & "]/GAME[" & k & "]")
                        If Not aLine Is Nothing Then
                            [cdate] = aLine.InnerText.Trim
                            If GmIDX = [cdate] Then
                                GS(j, k, 0) = "x~"
                                GS(j, k, 1) = "x~"
                                ' Each lineup string is "x~", then ten values from slots 711 to
                                ' 720 (home 731 to 740), nine from 721 to 729 (home 741 to 749),
                                ' then "1~", giving 21 tilde-terminated fields.
                                For i = 1 To 10
                                    GS(j, k, 0) = GS(j, k, 0) & w(710 + i) & "~"
                                    GS(j, k, 1) = GS(j, k, 1) & w(730 + i) & "~"
                                Next
                                For i = 1 To 9
                                    GS(j, k, 0) = GS(j, k, 0) & w(720 + i) & "~"
                                    GS(j, k, 1) = GS(j, k, 1) & w(740 + i) & "~"
                                Next
                                GS(j, k, 0) = GS(j, k, 0) & "1" & "~"
                                GS(j, k, 1) = GS(j, k, 1) & "1" & "~"
                                adate = GS(j, k, 0)

                                aLine.SetAttribute("vLineup", GS(j, k, 0))
                                aLine.SetAttribute("hLineup", GS(j, k, 1))
                                IDCode = 1
                                startingday = j
                                Exit For
                            End If
                        End If
                    Next
                    If IDCode = 1 Then Exit For
                Next
            Next

        End While
        Finally
            ' A read error still closes the file, but it leaves the handler without saving xmlBB.
            FileClose(SSNum)
        End Try

        'Fill the data into the file
        SaveBBFile(xmlBB, BBFile)

        FileClose(SSNum)
        lblProgress.Text += " Finished"
        ProgressBar1.Value = 0

    End Sub

    Private Sub frmDataImporter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The season is read from the league XML on opening, which supplies the nonzero season
        ' OpenCSVUniversal requires.
        txtSeason.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim
        Dim USERLevel As String = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim
        ' Only the matching registration code shows the seven extra import buttons. Any other code
        ' hides just the extra-base button and leaves the others as the designer set them.
        If USERLevel = "MASTER10" Then
            tbBtnXtraBaseTaken.Visible = True
            tbBtnImport.Visible = True
            tbBtnUBR.Visible = True
            tbBtnUZR.Visible = True
            tbBtnFX.Visible = True
            tbBtnSprintSpeed.Visible = True
            tbBtnCG.Visible = True
        Else
            tbBtnXtraBaseTaken.Visible = False
        End If

    End Sub

    Private Sub tbBtnManagerProfile_Click(sender As Object, e As EventArgs) Handles tbBtnManagerProfile.Click
        ManagerProfile()
    End Sub
End Class
