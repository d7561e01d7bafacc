Imports System.IO
Imports System.Xml

Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

#Region "Private Variable Declarations"
#End Region

#Region "Reconcile Code"
    Private Sub BRefHit()
        Dim xVsL As XmlElement
        Dim xVsR As XmlElement
        Dim playerNode As XmlElement = Nothing
        Dim x As Short
        Dim y As Short
        Dim z As Short
        Dim StatsRaw(800) As String
        Dim vsLHP(,) As Single
        Dim vsRHP(,) As Single
        Dim Stats(,) As Single
        Dim p As Short
        Dim SVI() As String
        Dim Totals() As Single
        Dim Msg As String

        ReDim vsLHP(PlayerLast, 80)
        ReDim vsRHP(PlayerLast, 80)
        ReDim Stats(PlayerLast, 80)
        ReDim SVI(80)
        ReDim Totals(1)

        Msg = "Players not found:" & vbCrLf

        ' No file chosen, or only a wildcard pattern left, means there is nothing to import.
        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then Exit Sub
        If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub

        ProgressBar1.Maximum = Records
        ProgressBar2.Maximum = 8
        txtNameless.Text = Msg

        'Player Loop to load variables and fill vs L/R cache
        lblProgress.Text = "Reconciling Stats"
        ' The bar tracks players while the cache loads, then is set back to the file's record
        ' count for the read loop.
        ProgressBar1.Maximum = PlayerLast
        For x = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = x
            xVsL = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/HIT/STATSvsLHP")
            xVsR = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/HIT/STATSvsRHP")
            For y = 0 To 80
                ' Each cache string holds 81 tilde-separated fields (0-80). Val yields 0 for blank
                ' or missing fields.
                vsLHP(x, y) = CSng(Val(TildaParser(xVsL.InnerText.Trim, 80, y)))
                vsRHP(x, y) = CSng(Val(TildaParser(xVsR.InnerText.Trim, 80, y)))
            Next
        Next x
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        'Load StatsRaw Variables from SimpleStats file.
        'SSNum = SimpleStats (import data file)
        SSNum = FreeFile()
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        x = 0
        y = 0
        Do While Not EOF(SSNum)
            Application.DoEvents()
            ' Every slot is reset to "0" so a slot not filled from this line parses as 0 instead
            ' of keeping the previous line's value.
            x = 0
            Do
                'statsRaw = Reset from last line.
                StatsRaw(x) = "0"
                x = x + 1
            Loop Until x > 800

            y += CShort(1)
            ' Wraps the line counter so the progress bar value never exceeds Records.
            If y > Records Then y = 1
            '    statsCount = Total stats imported.
            ProgressBar1.Value = y
            lblCount.Text = y.ToString()
            'StatsRaw = String value of stats from line.
            'StatsNumber holds index values for the stat.
            For x = 1 To StatsCount
                ' Each field goes to the slot named in StatsNumber, so the fixed slots used below
                ' (1, 2, 750 and 751-767) hold the same fields whatever the file's column order.
                Input(SSNum, StatsRaw(StatsNumber(x)))
            Next x
            'Count 2 timesls because there are two header lines.
            'because of the way we loop through the file, we stopped 2 lines early (record counter stopped).
            '   (-2 = start of file).
            If y = 2 Then
                ' The second line holds a flag per stat column. Only columns flagged TRUE are
                ' applied in the split loop below.
                For z = 1 To 17
                    SVI(z) = UCase(StatsRaw(750 + z))
                Next z
            End If
            p = 0
            'Find Player for each line in the Simplestats file based on the the LastName value.
            '    Since data is from a specific team and not alphabetical, player may not be in this player loop.
            '    *****player names may not match; especially where there are credentials (jr, sr, III).
            If y > 2 Then
                'Find Player for each line in the Simplestats file based on the the LastName value.
                '    Since data is from a specific team and not alphabetical, player may not be in this player loop.
                '    *****player names may not match; especially where there are credentials (jr, sr, III)
                For x = 1 To PlayerLast
                    'playerNode = cfg.xml field.
                    playerNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]")
                    Msg = playerNode.GetAttribute("retro").Trim()
                    Msg = playerNode.GetAttribute("last").Trim()
                    Msg = playerNode.GetAttribute("first").Trim()
                    'Id refence comes from ALLPLAYERS.CSV
                    'StatsRaw(750) = The players pitch_ID/hit_ID.
                    'StatsRaw(0001) = Player's lastname.
                    '-When player is found; exit for loop.
                    If (StatsRaw(750) <> "0" And StatsRaw(750) = playerNode.GetAttribute("bref")) Or UCase(StatsRaw(1)) = UCase(playerNode.GetAttribute("last").Trim()) And UCase(StatsRaw(2)) = UCase(playerNode.GetAttribute("first").Trim()) Then
                        p = x
                        Exit For
                    End If
                Next x
                ' p stays 0 when no player matched, and those names are listed in txtNameless
                ' instead.
                If p <> 0 Then
                    'Save "bref" value to the player's node.
                    playerNode.SetAttribute("bref", StatsRaw(750))
                    'StatsRaw = 18 (0-17) stats that are basic and in the same order for hitters and pitchers.
                    For z = 1 To 17
                        ' Val turns non-numeric text into 0. If a player appears on more than one
                        ' line, the last line wins.
                        Stats(p, z) = CSng(Val(StatsRaw(750 + z)))
                    Next z
                Else
                    'If player L/fname not found; List name in txtNameless box.
                    txtNameless.Text &= StatsRaw(1) & ", " & StatsRaw(2) & vbCrLf
                End If
            End If

        Loop
        FileClose(SSNum)

        ProgressBar1.Maximum = PlayerLast
        For x = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = x
            ' Flagged columns that are not split replace the L cache value with the whole total
            ' and leave R unchanged.
            If SVI(1) = "TRUE" Then vsLHP(x, 15) = Stats(x, 1)
            If SVI(2) = "TRUE" Then vsLHP(x, 6) = Stats(x, 2)
            If SVI(17) = "TRUE" Then vsLHP(x, 5) += SplitBRefINT(Stats(x, 17), vsLHP(x, 5), vsRHP(x, 5), "L")
            If SVI(17) = "TRUE" Then vsRHP(x, 5) += SplitBRefINT(Stats(x, 17), vsLHP(x, 5), vsRHP(x, 5), "R")
            If SVI(3) = "TRUE" Then vsLHP(x, 1) += SplitBRefINT(Stats(x, 3), vsLHP(x, 1), vsRHP(x, 1), "L")
            If SVI(3) = "TRUE" Then vsRHP(x, 1) += SplitBRefINT(Stats(x, 3), vsLHP(x, 1), vsRHP(x, 1), "R")
            If SVI(4) = "TRUE" Then vsLHP(x, 2) += SplitBRefINT(Stats(x, 4), vsLHP(x, 2), vsRHP(x, 2), "L")
            If SVI(4) = "TRUE" Then vsRHP(x, 2) += SplitBRefINT(Stats(x, 4), vsLHP(x, 2), vsRHP(x, 2), "R")
            If SVI(5) = "TRUE" Then vsLHP(x, 3) += SplitBRefINT(Stats(x, 5), vsLHP(x, 3), vsRHP(x, 3), "L")
            If SVI(5) = "TRUE" Then vsRHP(x, 3) += SplitBRefINT(Stats(x, 5), vsLHP(x, 3), vsRHP(x, 3), "R")
            If SVI(6) = "TRUE" Then vsLHP(x, 4) += SplitBRefINT(Stats(x, 6), vsLHP(x, 4), vsRHP(x, 4), "L")
            If SVI(6) = "TRUE" Then vsRHP(x, 4) += SplitBRefINT(Stats(x, 6), vsLHP(x, 4), vsRHP(x, 4), "R")
            If SVI(7) = "TRUE" Then vsLHP(x, 7) += SplitBRefINT(Stats(x, 7), vsLHP(x, 7), vsRHP(x, 7), "L")
            If SVI(7) = "TRUE" Then vsRHP(x, 7) += SplitBRefINT(Stats(x, 7), vsLHP(x, 7), vsRHP(x, 7), "R")
            If SVI(8) = "TRUE" Then vsLHP(x, 13) = Stats(x, 8)
            If SVI(9) = "TRUE" Then vsLHP(x, 14) = Stats(x, 9)
            If SVI(10) = "TRUE" Then vsLHP(x, 8) += SplitBRefINT(Stats(x, 10), vsLHP(x, 8), vsRHP(x, 8), "L")
            If SVI(10) = "TRUE" Then vsRHP(x, 8) += SplitBRefINT(Stats(x, 10), vsLHP(x, 8), vsRHP(x, 8), "R")
            If SVI(11) = "TRUE" Then vsLHP(x, 9) += SplitBRefINT(Stats(x, 11), vsLHP(x, 9), vsRHP(x, 9), "L")
            If SVI(11) = "TRUE" Then vsRHP(x, 9) += SplitBRefINT(Stats(x, 11), vsLHP(x, 9), vsRHP(x, 9), "R")
            If SVI(12) = "TRUE" Then vsLHP(x, 17) += SplitBRefINT(Stats(x, 12), vsLHP(x, 17), vsRHP(x, 17), "L")
            If SVI(12) = "TRUE" Then vsRHP(x, 17) += SplitBRefINT(Stats(x, 12), vsLHP(x, 17), vsRHP(x, 17), "R")
            If SVI(13) = "TRUE" Then vsLHP(x, 10) += SplitBRefINT(Stats(x, 13), vsLHP(x, 10), vsRHP(x, 10), "L")
            If SVI(13) = "TRUE" Then vsRHP(x, 10) += SplitBRefINT(Stats(x, 13), vsLHP(x, 10), vsRHP(x, 10), "R")
            If SVI(14) = "TRUE" Then vsLHP(x, 11) = Stats(x, 14)
            If SVI(15) = "TRUE" Then vsLHP(x, 12) = Stats(x, 15)
            If SVI(16) = "TRUE" Then vsLHP(x, 16) = Stats(x, 16)
        Next x

        'We have new data; so rebuild the "statsvsX" strings and save them to the player nodes.
        ProgressBar1.Maximum = PlayerLast
        For x = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = x
            Msg = ""
            y = 0
            'Array vsLHP (0 to 80) used for calculations:
            Do
                Msg &= vsLHP(x, y).ToString & "~"
                y = y + 1
            Loop Until y > 80
            xVsL = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/HIT/STATSvsLHP")
            xVsL.InnerText = Msg

            Msg = ""
            y = 0
            'Array vsRHP (0 to 80) used for calculations:
            Do
                Msg &= vsRHP(x, y).ToString & "~"
                y = y + 1
            Loop Until y > 80

            xVsR = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & x & "]/HIT/STATSvsRHP")
            xVsR.InnerText = Msg
        Next x

        ProgressBar1.Value = 0
        'Save altered "HITTERS" (Stat) table.
        Call SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' Returns the increase for one side so the cached L and R values add up to tot. "L" gets the
    ''' uncounted remainder weighted by its cached share, rounded half up. Any other LR gets the
    ''' whole remainder, which only balances once the L side has been added. With nothing cached on
    ''' either side, the L call takes all of it and R then gets 0.
    ''' </summary>
    Private Function SplitBRefINT(ByVal tot As Single, ByVal Lretro As Single, ByVal Rretro As Single, ByVal LR As String) As Integer
        Dim ans As Integer
        ans = CInt(tot - Lretro - Rretro)
        If Lretro + Rretro > 0 Then
            If LR = "L" Then
                Return CInt(Int(ans * Lretro / (Lretro + Rretro) + 0.5))
            Else
                Return ans
            End If
        End If
        Return ans
    End Function

    ''' <summary>
    ''' Like SplitBRefINT but unrounded. "L" gets the remainder weighted by the L share and "R" gets
    ''' the rest, so the two calls on the same inputs add up to the remainder. With both cached
    ''' values zero, or any other LR, the whole remainder is returned.
    ''' </summary>
    Private Function SplitBRefSNG(ByVal tot As Single, ByVal Lretro As Single, ByVal Rretro As Single, ByVal LR As String) As Single
        Dim ans As Single
        ans = tot - Lretro - Rretro
        If Lretro + Rretro > 0 Then
            SplitBRefSNG = CSng(ans * Lretro / (Lretro + Rretro))
            If LR = "L" Then
                Return SplitBRefSNG
            ElseIf LR = "R" Then
                Return ans - SplitBRefSNG
            End If
        End If
        Return ans
    End Function

    Public Sub LoadReconciler()
        Dim fso As Object
        Dim txtStream As Object
        Dim FileLine As String
        Dim FieldsArray() As String
        Dim FieldName As String
        Dim RecordNums(35) As String
        Dim y As Integer
        Dim x As Integer
        'Create masterIDList.csv filename.

        fso = CreateObject("Scripting.FileSystemObject")
        ReconcileFile = System.Windows.Forms.Application.StartupPath & "\masterIDList.CSV"
        ' Without the master list file the import is skipped with no message.
        If My.Computer.FileSystem.FileExists(ReconcileFile) = False Then Exit Sub
        ProgressBar1.Maximum = PlayerLast
        For x = 1 To PlayerLast
            ProgressBar1.Value = x
            PlayerList(x) = ExtractRetro(CShort(x))
        Next x
        ProgressBar1.Value = 0
        Me.Cursor = Cursors.WaitCursor
        'Create and open masterIDList.csv text stream.
        txtStream = fso.OpenTextFile(ReconcileFile, 1)
        'Read the first line in the file "strHeader".
        FileLine = txtStream.ReadLine()
        txtStream.Close()

        ' The header's field count sets how many fields each record read takes. RecordNums holds
        ' slots 0-35, so a header with more than 35 fields ends in the corrupt-file message.
        FieldsArray = Split(FileLine, ",", , CompareMethod.Text)
        x = 0
        For Each FieldName In FieldsArray
            x += 1
        Next FieldName
        ReconcileCount = x

        ProgressBar1.Value = 1
        ReconcileNum = FreeFile()
        Try
            FileOpen(ReconcileNum, ReconcileFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        ProgressBar1.Value = 2
        Records = 0
        txtFoundLabels.Clear()
        Try
            Do While Not EOF(ReconcileNum)
                Application.DoEvents()
                Records += 1
                ' Only the first record's field names are mapped to slots. The rest of this pass
                ' just reads through the file, and a read error reports the record count reached.
                For x = 1 To ReconcileCount
                    Input(ReconcileNum, RecordNums(x))
                    If Records = 1 Then
                        ReconcileNumber(x) = FindReconcileNumberValue(RecordNums(x))
                    End If
                Next x
            Loop
            ProgressBar1.Value = 3
        Catch
            MsgBox("File is corrupt on line " & Records.ToString & ".")
        End Try
        FileClose(ReconcileNum)

        ReconcileNum = FreeFile()
        Try
            FileOpen(ReconcileNum, ReconcileFile, OpenMode.Input)
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try
        ProgressBar1.Value = 2
        Records = 0
        txtFoundLabels.Clear()
        Try
            Do While Not EOF(ReconcileNum)
                Application.DoEvents()
                Array.Clear(RecordNums, 0, 20)
                Records += 1
                If Records <> 1 Then
                    For x = 1 To ReconcileCount
                        ' Each field lands in the slot mapped from its header name, so slots 9 and
                        ' 7 mean the same columns whatever the file's column order.
                        Input(ReconcileNum, RecordNums(ReconcileNumber(x)))
                    Next
                    For y = 1 To PlayerLast
                        ' Slot 9 is compared with each player's ExtractRetro value. On a hit, slot
                        ' 7 is stored for that player and the search stops at the first match.
                        If RecordNums(9) = PlayerList(y) Then
                            BRefIDList(y) = RecordNums(7)
                            Exit For
                        End If
                    Next
                End If
            Loop
            ProgressBar1.Value = 3
        Catch
            MsgBox("File is corrupt on line " & Records.ToString & ".")
        End Try

        txtFoundLabels.Text &= "Total Records: " & Records.ToString() & " Total Stats per Record: " & StatsCount.ToString
        lblFileName.Text = SSFile
        FileClose(ReconcileNum)
        Me.Cursor = Cursors.Default
    End Sub

#End Region

    Private Sub tbBtnLahmanPitch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbBtnLahmanPitch.Click
        BRefPitch()
    End Sub

End Class
