' Imports split statistics from a sequential stats file (SSFile) into the league XML document
' xmlBB, then saves it to BBFile. Each import routine makes three passes. It copies one
' tilde-separated stats node per player into a local array, overlays values from each matched file
' record, then rewrites every node and calls SaveBBFile. File records are matched to PLAYER
' elements by case-insensitive last and first name, and unmatched names are appended to
' txtNameless. The routines depend on shared state: xmlBB must already hold PlayerLast players,
' and SSFile, Records, StatsCount and StatsNumber must describe the file layout.
Option Explicit On
Imports System.IO
Imports System.Xml

Imports BrileNex.stuff
Imports BrileNex.[Global]


Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears fields 14 to 19 in all nine FIELD/STATS nodes of every player, then refills them from
    ''' the file, so a player absent from the file ends with zeros there while the other fields keep
    ''' their stored values.
    ''' </summary>
    Private Sub tbBtnUZR_Click(sender As Object, e As EventArgs) Handles tbBtnUZR.Click
        Dim NewFields(300) As String
        ' Indexed as (player, stats node, field); index 0 of the first two dimensions is never
        ' filled because XPath positions start at 1.
        Dim Player(PlayerLast, 9, 80) As Integer
        Dim ParseResult As String
        Dim Field As Short
        Dim PIndex As Short
        Dim xmlLahmanNode As XmlElement
        Dim TGID As Short
        Dim TStats As Short

        ParseResult = "Players not found:" & ControlChars.CrLf

        Me.txtNameless.Text = ParseResult

        'We'll convert the BB stats file into a temporary array
        ProgressBar1.Maximum = PlayerLast
        For PIndex = 1 To PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = PIndex
            Me.lblCount.Text = PIndex.ToString & "/" & PlayerLast & " (stats read)"
            For TStats = 1 To 9

                ' Every player up to PlayerLast must have all nine STATS nodes; a missing one
                ' leaves xmlLahmanNode Nothing and the InnerText read raises an exception.
                xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]/FIELD/STATS[" & TStats & "]")
                For Field = 0 To 80
                    ' Val returns a Double that is rounded on storing into the Integer array, half
                    ' to even, so "3.6" becomes 4 and "2.5" becomes 2.
                    Player(PIndex, TStats, Field) = Val(TildaParser(xmlLahmanNode.InnerText.Trim, 80, Field))
                Next Field
                For Field = 14 To 19
                    Player(PIndex, TStats, Field) = 0
                Next Field
            Next TStats
        Next PIndex

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        SSNum = FreeFile() ' Get unused file number.

        Try
            ' Any open failure exits before a node is rewritten, so xmlBB and the saved file stay
            ' unchanged.
            FileOpen(SSNum, SSFile, OpenMode.Input) ' Open file.
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        PIndex = 0
        Field = 0
        While Not EOF(SSNum)

            Application.DoEvents()

            ' Resetting every slot to "0" means slots not mapped by StatsNumber read as zero
            ' instead of carrying over from the previous record.
            For PIndex = 0 To 300
                NewFields(PIndex) = "0"
            Next PIndex

            Field += 1
            ' Field counts records and wraps after Records, and the record numbered 1 is skipped
            ' below; with Records = 3 the counts run 1, 2, 3, 1, 2, 3, so records one and four are
            ' not imported.
            If Field > Records Then Field = 1
            ProgressBar1.Value = Field
            Me.lblCount.Text = Field.ToString & "/" & Records.ToString & " (parsing)"
            ' StatsNumber maps the i-th value of a record to its slot in NewFields, so the fixed
            ' slots used below hold the same statistic whatever the column order.
            For PIndex = 1 To StatsCount
                'Input from file
                Input(SSNum, NewFields(StatsNumber(PIndex)))
            Next PIndex
            'Once we have a complete line, now we parse for the splits
            TGID = 0
            If Field <> 1 Then
                For PIndex = 1 To PlayerLast

                    xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]")
                    ' The first PLAYER in document order with matching names wins, so a later
                    ' player with the same first and last name is never updated.
                    If UCase(NewFields(1)) = UCase(xmlLahmanNode.GetAttribute("last")) And UCase(NewFields(2)) = UCase(xmlLahmanNode.GetAttribute("first")) Then
                        TGID = PIndex
                        Exit For
                    End If
                Next PIndex

                If TGID <> 0 Then
                    For TStats = 14 To 18
                        ' PosToNum on slot 200 picks which of the nine STATS nodes gets the
                        ' values. Slots 231 to 235 land in fields 14 to 18, e.g. TStats 14 reads
                        ' NewFields(231); field 19 (TZL) takes slot 237.
                        Player(TGID, stuff.PosToNum(NewFields(200).Trim), TStats) = Val(NewFields(217 + TStats))
                    Next TStats
                    Player(TGID, stuff.PosToNum(NewFields(200).Trim), 19) = Val(NewFields(237))
                Else
                    ParseResult = ParseResult & NewFields(1) & " " & NewFields(2) & ControlChars.CrLf
                    Me.txtNameless.Text = Me.txtNameless.Text & NewFields(1) & " " & NewFields(2) & ControlChars.CrLf
                End If
            End If
        End While
        FileClose(SSNum)
        'We've read the stats file and stored the data in our player variable now we save to our xml
        ProgressBar1.Maximum = PlayerLast
        For PIndex = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = PIndex
            Me.lblCount.Text = PIndex.ToString & "/" & PlayerLast & " (saving)"
            For TStats = 1 To 9
                'saves
                ParseResult = ""
                For Field = 0 To 80
                    ' Every value, the last included, is followed by "~", so the 81 fields produce
                    ' 81 tildes.
                    ParseResult = ParseResult & Player(PIndex, TStats, Field).ToString & "~"
                Next Field

                xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]/FIELD/STATS[" & TStats & "]")
                xmlLahmanNode.InnerText = ParseResult
            Next TStats
        Next PIndex

        ProgressBar1.Value = 0

        ' Saving happens only after every node is rewritten, so an exception in an earlier pass
        ' leaves the file on disk untouched.
        stuff.SaveBBFile(xmlBB, BBFile)

    End Sub

    ''' <summary>
    ''' Rebuilds fields 31 to 61 of each player's PITCH/STATSvsLHB node, filling fields 32 to 47
    ''' from the file and leaving the rest of that range zero.
    ''' </summary>
    Private Sub tbBtnFX_Click(sender As Object, e As EventArgs) Handles tbBtnFX.Click
        Dim NewFields(300) As String
        Dim Player(PlayerLast, 80) As Integer
        Dim ParseResult As String
        ' Field is a Single but only ever holds whole numbers, so its use as an array index and as
        ' a record counter stays exact.
        Dim Field As Single
        Dim PIndex As Short
        Dim xmlLahmanNode As XmlElement
        Dim TGID As Short

        ParseResult = "Players not found:" & ControlChars.CrLf

        Me.txtNameless.Text = ParseResult

        'We'll convert the BB stats file into a temporary array
        ProgressBar1.Maximum = PlayerLast
        For PIndex = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = PIndex
            xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]/PITCH/STATSvsLHB")
            For Field = 0 To 80
                Player(PIndex, Field) = Val(TildaParser(xmlLahmanNode.InnerText.Trim, 0, Field))
            Next Field
            For Field = 31 To 61
                Player(PIndex, Field) = 0
            Next Field
        Next PIndex

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        SSNum = FreeFile() ' Get unused file number.

        Try
            FileOpen(SSNum, SSFile, OpenMode.Input) ' Open file.
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        PIndex = 0
        Field = 0
        While Not EOF(SSNum)

            Application.DoEvents()

            For PIndex = 0 To 300
                NewFields(PIndex) = "0"
            Next PIndex

            Field += 1
            If Field > Records Then Field = 1
            ProgressBar1.Value = Field
            Me.lblCount.Text = Field.ToString
            For PIndex = 1 To StatsCount
                'Input from file
                Input(SSNum, NewFields(StatsNumber(PIndex)))
            Next PIndex
            'Once we have a complete line, now we parse for the splits
            TGID = 0
            If Field <> 1 Then
                For PIndex = 1 To PlayerLast

                    xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]")
                    If UCase(NewFields(1)) = UCase(xmlLahmanNode.GetAttribute("last")) And UCase(NewFields(2)) = UCase(xmlLahmanNode.GetAttribute("first")) Then
                        TGID = PIndex
                        Exit For
                    End If
                Next PIndex

                If TGID <> 0 Then
                    For PIndex = 1 To 16
                        ' Only the exact string "0" is skipped, which includes the reset value of
                        ' unread slots; such a field keeps the zero set earlier, while "0.0" would
                        ' still be stored.
                        If NewFields(210 + PIndex) <> "0" Then
                            ' Slot 210 + PIndex goes to field PIndex + 31, so PIndex 1 reads slot
                            ' 211 into field 32 and PIndex 16 reads slot 226 into field 47.
                            Player(TGID, PIndex + 31) = Val(NewFields(210 + PIndex))
                        End If
                    Next PIndex
                Else
                    ParseResult = ParseResult & NewFields(1) & " " & NewFields(2) & ControlChars.CrLf
                    Me.txtNameless.Text = Me.txtNameless.Text & NewFields(1) & " " & NewFields(2) & ControlChars.CrLf
                End If
            End If
        End While
        FileClose(SSNum)
        'We've read the stats file and stored the data in our player variable now we save to our xml
        'Write the Player array back to an XML.
        ProgressBar1.Maximum = PlayerLast
        For PIndex = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = PIndex
            'saves
            ParseResult = ""
            For Field = 0 To 80
                ParseResult = ParseResult & Player(PIndex, Field).ToString & "~"
            Next Field

            xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]/PITCH/STATSvsLHB")
            xmlLahmanNode.InnerText = ParseResult
        Next PIndex

        ProgressBar1.Value = 0

        stuff.SaveBBFile(xmlBB, BBFile)

    End Sub

    ''' <summary>
    ''' Replaces field 72 of each player's HIT/STATSvsLHP node with the value in slot 239 of that
    ''' player's file record, zeroing it first so players not found in the file end with 0.
    ''' </summary>
    Private Sub SprintSpeed()
        Dim NewFields(300) As String
        ' Single rather than Integer keeps fractions, so "27.4" is stored as 27.4 instead of being
        ' rounded.
        Dim Player(PlayerLast, 80) As Single
        Dim ParseResult As String
        Dim Field As Single
        Dim PIndex As Short
        Dim xmlLahmanNode As XmlElement
        Dim TGID As Short

        ParseResult = "Players not found:" & ControlChars.CrLf

        ' Returns without touching xmlBB when SSFile is empty or still one of the two wildcard
        ' patterns.
        If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then
            Exit Sub
        ElseIf SSFile = "" Or SSFile = "*.CSV" Then
            Exit Sub
        End If

        ProgressBar1.Maximum = Records
        ProgressBar2.Maximum = 8
        Me.txtNameless.Text = ParseResult

        ProgressBar1.Maximum = PlayerLast

        For PIndex = 1 To PlayerLast
            Application.DoEvents()
            ProgressBar1.Value = PIndex

            ' As in the other imports, each player must have this node or the InnerText read
            ' fails.
            xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]/HIT/STATSvsLHP")
            For Field = 0 To 80
                Player(PIndex, Field) = Val(TildaParser(xmlLahmanNode.InnerText.Trim, 0, Field))
            Next Field
            Player(PIndex, 72) = 0
        Next PIndex

        ProgressBar1.Value = 0
        ProgressBar1.Maximum = Records

        ' ---- Prepare to open the file.
        ' ----- First, get a free file/connection number.
        SSNum = FreeFile() ' Get unused file number.
        ' ----- Next, attempt to open the file.
        Try
            FileOpen(SSNum, SSFile, OpenMode.Input) ' Open file.
        Catch
            MsgBox("Could not open file.")
            Exit Sub
        End Try

        PIndex = 0
        Field = 0
        While Not EOF(SSNum)
            Application.DoEvents()
            For PIndex = 0 To 300
                NewFields(PIndex) = "0"
            Next PIndex
            Field += 1
            If Field > Records Then Field = 1
            ProgressBar1.Value = Field
            Me.lblCount.Text = Field.ToString
            For PIndex = 1 To StatsCount
                'Input from file
                Input(SSNum, NewFields(StatsNumber(PIndex)))
            Next PIndex
            'Once we have a complete line, now we find our player
            TGID = 0
            If Field <> 1 Then
                For PIndex = 1 To PlayerLast

                    xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]")
                    If UCase(NewFields(1)) = UCase(xmlLahmanNode.GetAttribute("last")) And UCase(NewFields(2)) = UCase(xmlLahmanNode.GetAttribute("first")) Then
                        TGID = PIndex
                        Exit For
                    End If
                Next PIndex

                If TGID <> 0 Then
                    ' A later record with the same names overwrites an earlier one, because field
                    ' 72 is assigned each time a match is found.
                    Player(TGID, 72) = Val(NewFields(239))
                Else
                    ParseResult = ParseResult & NewFields(1) & " " & NewFields(2) & ControlChars.CrLf
                    Me.txtNameless.Text = Me.txtNameless.Text & NewFields(1) & " " & NewFields(2) & ControlChars.CrLf
                End If

            End If
        End While
        FileClose(SSNum)

        ProgressBar1.Maximum = PlayerLast
        For PIndex = 1 To PlayerLast
            Application.DoEvents()

            ProgressBar1.Value = PIndex
            'saves
            ParseResult = ""
            For Field = 0 To 80
                ' Single.ToString formats with the current culture, so the decimal separator
                ' written to the node follows the machine's regional settings.
                ParseResult = ParseResult & Player(PIndex, Field).ToString & "~"
            Next Field
            xmlLahmanNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PIndex & "]/HIT/STATSvsLHP")
            xmlLahmanNode.InnerText = ParseResult
        Next PIndex

        ProgressBar1.Value = 0
        stuff.SaveBBFile(xmlBB, BBFile)
    End Sub

    ''' <summary>
    ''' The button only forwards to SprintSpeed, which checks SSFile itself.
    ''' </summary>
    Private Sub tbBtnSprintSpeed_Click(sender As Object, e As EventArgs) Handles tbBtnSprintSpeed.Click
        Call SprintSpeed()
    End Sub

    ''' <summary>
    ''' Forwards the click to PGames with no arguments.
    ''' </summary>
    Private Sub tbBtnCG_Click(sender As Object, e As EventArgs) Handles tbBtnCG.Click
        Call PGames()
    End Sub

    ''' <summary>
    ''' Forwards the click to BRefHit with no arguments.
    ''' </summary>
    Private Sub tbBtnLahmanHit_Click(sender As Object, e As EventArgs) Handles tbBtnLahmanHit.Click
        Call BRefHit()
    End Sub
End Class
