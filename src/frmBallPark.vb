''' <summary>
''' Edits the STADIUM of TEAMDATA[TeamCurrentRecord] as frmGame reads it: @picFile (a file in
''' FilePath &amp; LeagueName &amp; "\Stadiums\"), NAME, FENCECOLOR (Win32 colour number), TURF,
''' DIMENSIONS[1..15] (text = fence depth, @height, @shade, @distance) and
''' WEATHER@StType with MONTH[1..12]@THi/@TLo/@TAvg/@Rain/@Wind. Save writes the league file
''' and closes; the caller restores TeamCurrentRecord itself.
''' </summary>
Public Class frmBallPark

    ''' <summary>
    ''' Load and btnSave_Click walk the same nodes in the same order: DIMENSIONS[i] goes to grid row
    ''' i - 1, and MONTH[i] goes to row i - 1. A change to one method needs the same change in the
    ''' other. The XPath positions are 1-based, so TEAMDATA[TeamCurrentRecord] names the team by its
    ''' position in the file.
    ''' </summary>
    Private Sub frmBallPark_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Stadium As XmlElement
        Dim xn As XmlElement
        Dim i As Short
        Dim StadiumFolder As String = FilePath & LeagueName & "\Stadiums\"

        ' The nodes read below are used without a Nothing check, so the STADIUM must have NAME,
        ' FENCECOLOR, TURF, WEATHER@StType, 15 DIMENSIONS and 12 MONTH children.
        Stadium = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM")
        lblTeam.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim

        txtName.Text = Stadium.SelectSingleNode("NAME").InnerText.Trim
        ' Only bare file names are listed, so picFile holds a name relative to the Stadiums
        ' folder. If the folder is missing, the list is empty.
        If IO.Directory.Exists(StadiumFolder) Then
            For Each f As String In IO.Directory.GetFiles(StadiumFolder)
                cboPicture.Items.Add(IO.Path.GetFileName(f))
            Next
        End If
        ' Text is set rather than SelectedItem, so the stored name shows even when no such file is
        ' in the folder.
        cboPicture.Text = Stadium.GetAttribute("picFile").Trim
        ' FENCECOLOR is a Win32 COLORREF number (0x00BBGGRR): 255 is pure red. Empty text gives
        ' Val 0, which is black.
        btnFenceColor.BackColor = System.Drawing.ColorTranslator.FromWin32(Val(Stadium.SelectSingleNode("FENCECOLOR").InnerText.Trim))
        txtTurf.Text = Stadium.SelectSingleNode("TURF").InnerText.Trim
        ' A value outside the NumericUpDown's Minimum..Maximum makes this assignment throw.
        numStType.Value = Val(Stadium.SelectSingleNode("WEATHER").Attributes("StType").InnerText.Trim)

        For i = 1 To 15
            xn = Stadium.SelectSingleNode("DIMENSIONS[" & i & "]")
            ' The first column joins the index and the lane attribute for display only. Save reads
            ' cells 1 to 4, so lane is never written back.
            dgvDimensions.Rows.Add(i & " " & xn.GetAttribute("lane"), xn.InnerText.Trim, xn.GetAttribute("height"), xn.GetAttribute("shade"), xn.GetAttribute("distance"))
        Next
        For i = 1 To 12
            xn = Stadium.SelectSingleNode("WEATHER/MONTH[" & i & "]")
            dgvWeather.Rows.Add(MonthName(i), xn.GetAttribute("THi"), xn.GetAttribute("TLo"), xn.GetAttribute("TAvg"), xn.GetAttribute("Rain"), xn.GetAttribute("Wind"))
        Next
    End Sub

    Private Sub btnFenceColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFenceColor.Click
        ColorDialog1.Color = btnFenceColor.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            btnFenceColor.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Every value goes into the in-memory xmlBB first, and then SaveBBFile writes the whole
    ''' league. If a step throws before that, the edits already made stay in xmlBB but are not
    ''' saved.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Stadium As XmlElement
        Dim xn As XmlElement
        Dim i As Short

        Stadium = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/STADIUM")

        Stadium.SetAttribute("picFile", cboPicture.Text.Trim)
        ' Only the two free-text boxes are passed through RemoveInvalidXMLCharacters. The grid
        ' cells are written as typed.
        Stadium.SelectSingleNode("NAME").InnerText = RemoveInvalidXMLCharacters(txtName.Text.Trim)
        Stadium.SelectSingleNode("FENCECOLOR").InnerText = System.Drawing.ColorTranslator.ToWin32(btnFenceColor.BackColor).ToString
        Stadium.SelectSingleNode("TURF").InnerText = RemoveInvalidXMLCharacters(txtTurf.Text.Trim)
        ' The cast is needed because SelectSingleNode returns an XmlNode, which has no
        ' SetAttribute.
        CType(Stadium.SelectSingleNode("WEATHER"), XmlElement).SetAttribute("StType", numStType.Value.ToString)

        For i = 1 To 15
            xn = Stadium.SelectSingleNode("DIMENSIONS[" & i & "]")
            With dgvDimensions.Rows(i - 1)
                ' An emptied cell holds Nothing, and Trim turns that into "", so the node is
                ' stored as empty text.
                xn.InnerText = Trim(CStr(.Cells(1).Value))
                xn.SetAttribute("height", Trim(CStr(.Cells(2).Value)))
                xn.SetAttribute("shade", Trim(CStr(.Cells(3).Value)))
                xn.SetAttribute("distance", Trim(CStr(.Cells(4).Value)))
            End With
        Next
        ' Column 0 holds only the month name for display, so writing starts at cell 1.
        For i = 1 To 12
            xn = Stadium.SelectSingleNode("WEATHER/MONTH[" & i & "]")
            With dgvWeather.Rows(i - 1)
                xn.SetAttribute("THi", Trim(CStr(.Cells(1).Value)))
                xn.SetAttribute("TLo", Trim(CStr(.Cells(2).Value)))
                xn.SetAttribute("TAvg", Trim(CStr(.Cells(3).Value)))
                xn.SetAttribute("Rain", Trim(CStr(.Cells(4).Value)))
                xn.SetAttribute("Wind", Trim(CStr(.Cells(5).Value)))
            End With
        Next

        SaveBBFile(xmlBB, BBFile)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load only copied values into the controls, so closing here leaves xmlBB and the file
    ''' unchanged.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
