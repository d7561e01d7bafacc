' Runs the floating player-view panel on the game form and builds the HTML table cells shown in
' it. TdBGame compares each cell's matchup keys and dice total with the current matchup state
' (Hitter, Pitcher, Defender, DefenseNumber, MatchupWinner, d6a, d6b, Batting, DPitch) to pick a
' highlight class, then adds a border class and spans. The toolbar handlers collapse, restore,
' hide or show GroupBox1 and swap which browser view (pitcher, hitter, fielder) is on top; showing
' and hiding write displayRNonWinningPlayer to the user XML file. GroupBox1 and grpProgrammer
' share OffsetX, OffsetY and Dragging for mouse dragging. BorderLabel paints its text as an
' outlined, scaled path, coloured from its Tag.
Imports System.Math
Imports System.Xml
Imports System
Imports System.IO
Imports Microsoft.Win32
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    'vars to hold dix rolls and converted d6 ints

    'vars to hold defender

    'x-ref array to hold defenderions

    'var to capture winner of matchup

    'vars to hold matchup result

    'vars to hold hitter and hitter mrg

    'vars to hold pitcher and pitcher mrg

    'setting for draggin box

    Private Sub tbBtnClosePlayerDisplay_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnClosePlayerDisplay.Click
        ' Hiding also resets RaiseLower and the full 400 height, so the panel reopens expanded
        ' rather than collapsed.
        GroupBox1.SendToBack()
        RaiseLower = False
        GroupBox1.Height = 400
    End Sub

    Private Sub tbBtnRaiseLower_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnRaiseLower.Click
        ' RaiseLower toggles between a collapsed height that leaves only about the toolbar visible
        ' and the full 400.
        If Not RaiseLower Then
            RaiseLower = True
            ' For example, a 25 px ToolStrip3 gives CInt(45.0) = 45 px.
            GroupBox1.Height = CInt(ToolStrip3.Height * 1.8)
        Else
            RaiseLower = False
            GroupBox1.Height = 400
        End If
    End Sub


    'function to return TD tags adjusting highlight and shading for active and non active players
    '; borders Tops'right, Left, Bottom
    Private Function TdBGame(ByVal plyr As Short, ByVal s As String, ByVal Cspan As Short, ByVal Rspan As Short, ByVal Bd As String, ByVal MatchupInfo() As String, ByVal ThisD6 As Int16) As String

        ' The highlight is chosen in priority order: a green or red result highlight for the
        ' hitter or defender row whose dice total matches this roll, then the pitcher's chart
        ' keys, then the hitter's, else no highlight. ThisD6 = 100 marks cells that only get the
        ' blue highlight. Example: d6a = 3, d6b = 4, ThisD6 = 7, MatchupInfo(0) = MatchupInfo(2),
        ' plyr = Hitter and MatchupWinner = Hitter give " class='highlightgreen ", and Bd "all"
        ' then makes it " class='highlightgreen borders'".
        Dim Style As String = ""
        Dim bformat As String = ""
        Dim HTML As String = ""

        Dim d As String

        If MatchupInfo(0) = "Prk" And plyr = Hitter Then
            ThisD6 = ThisD6
        End If

        ResultNumber = ResultNumber

        ' VB's And does not short-circuit, so in the defender tests below DefenseNumber(Defender)
        ' is evaluated whenever they are reached. Defender must therefore be a valid index even
        ' for non-defender cells.
        If MatchupInfo(0) = MatchupInfo(2) And plyr = Hitter And MatchupWinner = Hitter And ThisD6 = d6a + d6b Then
            bformat = " class='highlightgreen "

        ElseIf (MatchupInfo(0) = MatchupInfo(2) And plyr = Hitter And MatchupWinner <> Hitter) And ThisD6 = d6a + d6b Then
            bformat = " class='highlightred "

        ElseIf (MatchupInfo(0) <> "vsLHP" And MatchupInfo(0) <> "vsRHP") And (MatchupInfo(1) = MatchupInfo(2) And plyr = DefenseNumber(Defender) And MatchupWinner = DefenseNumber(Defender)) And ThisD6 = d6a + d6b Then
            bformat = " class='highlightgreen "

        ElseIf (MatchupInfo(0) <> "vsLHP" And MatchupInfo(0) <> "vsRHP") And (MatchupInfo(1) = MatchupInfo(2) And plyr = DefenseNumber(Defender) And MatchupWinner <> DefenseNumber(Defender)) And ThisD6 = d6a + d6b Then
            bformat = " class='highlightred "

        ElseIf plyr = Pitcher Then
            d = MatchupInfo(2)
            Select Case d
                ' Positional and per-hand keys never get a result highlight. They only turn blue
                ' when the cell carries the 100 marker.
                Case "LPw", "RPw", "LP", "RP", "LC", "RC", "L1B", "R1B", "L2B", "R2B", "L3B", "R3B", "LSS", "RSS", "LLF", "RLF", "LCF", "RCF", "LRF", "RRF", "LvsP", "RvsP", "LPrk", "RPrk"
                    If ThisD6 = 100 Then
                        bformat = " class='highlightblue "
                    Else
                        bformat = " class='"
                    End If
                ' Count keys and "Bat" follow the same blue-on-100 rule as the group above.
                Case "c0-0", "c0-1", "c0-2", "c1-0", "c1-1", "c1-2", "c2-0", "c2-1", "c2-2", "c3-0", "c3-1", "c3-2", "Bat"
                    If (InStr(MatchupInfo(2), "c") > 0 And InStr(MatchupInfo(2), "-") > 0) Or MatchupInfo(2) = "Bat" Then
                        If ThisD6 = 100 Then
                            bformat = " class='highlightblue "
                        Else
                            bformat = " class='"
                        End If
                    End If
                Case "LFst"
                    ' The colour is judged from the pitcher's side. A key only lights when its
                    ' leading letter matches Batting and its pitch type matches DPitch ("F" for
                    ' Fst, "B" for Brk). For example, LFst with Batting "L", DPitch "F" and the
                    ' pitcher winning on this roll is green, and red if the pitcher lost.
                    If (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "L" And DPitch = "F" And MatchupWinner = Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightgreen "
                    ElseIf (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "L" And DPitch = "F" And MatchupWinner <> Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightred "
                    Else : bformat = " class='"
                    End If
                Case "LBrk"
                    If (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "L" And DPitch = "B" And MatchupWinner = Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightgreen "
                    ElseIf (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "L" And DPitch = "B" And MatchupWinner <> Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightred "
                    Else : bformat = " class='"
                    End If
                Case "RFst"
                    If (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "R" And DPitch = "F" And MatchupWinner = Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightgreen "
                    ElseIf (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "R" And DPitch = "F" And MatchupWinner <> Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightred "
                    Else : bformat = " class='"
                    End If
                Case "RBrk"
                    If (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "R" And DPitch = "B" And MatchupWinner = Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightgreen "
                    ElseIf (MatchupInfo(0) = "vsRHP" Or MatchupInfo(0) = "vsLHP") And Batting = "R" And DPitch = "B" And MatchupWinner <> Pitcher And ThisD6 = d6a + d6b Then
                        bformat = " class='highlightred "
                    Else : bformat = " class='"
                    End If
                Case Else
                    bformat = " class='"
            End Select


        ElseIf plyr = Hitter Then
            ' The hitter branch is reached only when no result highlight applied above. It marks
            ' the "Prk" chart or cells whose fourth entry is "bat" with blue on the 100 marker.
            If MatchupInfo(0) = "Prk" Then
                If ThisD6 = 100 Then
                    bformat = " class='highlightblue "
                Else
                    bformat = " class='"
                End If
            ElseIf MatchupInfo(3) = "bat" Then
                If ThisD6 = 100 Then
                    bformat = " class='highlightblue "
                Else
                    bformat = " class='"
                End If
            Else
                bformat = " class='"
            End If
        Else
            bformat = " class='"
        End If

        ' Each case appends a border class and closes the single quote opened in bformat. Bd must
        ' be one of these values for the class attribute to be well formed; "none" only closes the
        ' quote.
        Select Case Bd
            Case "all"
                bformat = bformat & "borders'"
            Case "left"
                bformat = bformat & "borders-left'"
            Case "bottom"
                bformat = bformat & "borders-bottom'"
            Case "top"
                bformat = bformat & "borders-top'"
            Case "right"
                bformat = bformat & "borders-right'"
            Case "bottomright"
                bformat = bformat & "borders-bottomright'"
            Case "lefttopright"
                bformat = bformat & "borders-lefttopright'"
            Case "left2"
                bformat = bformat & "borders-left2'"
            Case "right2"
                bformat = bformat & "borders-right2'"
            Case "none"
                bformat = bformat & "'"
        End Select


        ' An empty string is replaced by &nbsp; so the cell still has content to render.
        If s = "" Then s = "&nbsp;"

        'form final html td tage
        If Cspan = 0 And Rspan = 0 Then
            ' A span of 0 means the attribute is omitted. For example, Cspan = 2, Rspan = 0, Bd
            ' "all" and s "x" give "<td class='borders' colspan='2'>x</td>". Style stays empty and
            ' adds nothing.
            HTML = "<td" + bformat + Style + ">" + s + "</td>"
        ElseIf Cspan <> 0 And Rspan = 0 Then
            HTML = "<td" + bformat + Style + " colspan='" + Cspan.ToString + "'>" + s + "</td>"
        ElseIf Cspan = 0 And Rspan <> 0 Then
            HTML = "<td" + bformat + Style + " rowspan='" + Rspan.ToString + "'>" + s + "</td>"
        ElseIf Cspan <> 0 And Rspan <> 0 Then
            HTML = "<td" + bformat + Style + " colspan='" + Cspan.ToString + "' rowspan='" + Rspan.ToString + "'>" + s + "</td>"
        End If

        ' The four span branches cover every combination of zero and nonzero, so HTML is always
        ' set.
        Return HTML

    End Function


    Private Sub tbBtnDisplayMatchupWL_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnDisplayPlayerView.Click

        ' The ManualDiceRoll node must exist, or SelectSingleNode yields Nothing and SetAttribute
        ' fails. The setting is saved immediately so the choice persists across sessions.
        Dim xmlEle As XmlElement
        xmlEle = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
        xmlEle.SetAttribute("displayRNonWinningPlayer", 1)
        xmlUser.Save(UserFile)
        GroupBox1.BringToFront()

    End Sub

    Private Sub GroupBox1_MouseDown(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles GroupBox1.MouseDown
        ' These record the grab point relative to the panel's own top-left corner.
        OffsetX = e.X
        OffsetY = e.Y
        Dragging = True
    End Sub

    Private Sub GroupBox1_MouseMove(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles GroupBox1.MouseMove
        If Dragging Then
            ' e.X is relative to the panel, which moves with the mouse, so adding the difference
            ' keeps the grab point under the cursor. For example, grabbing at (10, 5) and moving
            ' to (14, 5) shifts Left by 4.
            GroupBox1.Left += e.X - OffsetX
            GroupBox1.Top += e.Y - OffsetY
            ' Repainting the whole form clears the trail left at the panel's old position.
            Me.Refresh()
        End If
    End Sub

    Private Sub GroupBox1_MouseUp(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles GroupBox1.MouseUp
        Dragging = False
    End Sub

    Private Sub grpProgrammer_MouseDown(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles grpProgrammer.MouseDown
        ' This panel reuses the same OffsetX, OffsetY and Dragging as GroupBox1, so only one panel
        ' can be dragged at a time.
        OffsetX = e.X
        OffsetY = e.Y
        Dragging = True
    End Sub

    Private Sub grpProgrammer_MouseMove(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles grpProgrammer.MouseMove
        If Dragging Then
            grpProgrammer.Left += e.X - OffsetX
            grpProgrammer.Top += e.Y - OffsetY
            Me.Refresh()
        End If
    End Sub

    Private Sub grpProgrammer_MouseUp(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) _
Handles grpProgrammer.MouseUp
        Dragging = False
    End Sub

    Private Sub tbBtnDisplayPlayerP_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnDisplayPlayerP.Click

        Dim RedName, GreenName, BlueName As String
        GreenName = Application.StartupPath & "\Pics\Help\SplashGreen.png"
        RedName = Application.StartupPath & "\Pics\Help\SplashRed.png"
        BlueName = Application.StartupPath & "\Pics\Help\SplashBlue.png"
        ' Button images change only when all three splash files exist; the browser switch below
        ' happens either way. The chosen button turns DarkGreen, the others go transparent and get
        ' their fixed image: pitcher red, hitter green, fielder blue.
        If System.IO.File.Exists(RedName) And System.IO.File.Exists(GreenName) And System.IO.File.Exists(BlueName) Then
            tbBtnDisplayPlayerP.BackColor = Color.DarkGreen
            tbBtnDisplayPlayerF.BackColor = Color.Transparent
            tbBtnDisplayPlayerH.BackColor = Color.Transparent

            ' Replacing the backslash with the platform separator lets the same path work where
            ' the separator differs.
            tbBtnDisplayPlayerH.BackgroundImage = Image.FromFile(GreenName.Replace("\", IO.Path.DirectorySeparatorChar))
            tbBtnDisplayPlayerF.BackgroundImage = Image.FromFile(BlueName.Replace("\", IO.Path.DirectorySeparatorChar))
        End If

        ' Views are switched by z-order: all three browsers stay loaded and the chosen one is
        ' raised.
        wbPitcher.BringToFront()
        GroupBox1.Text = "Player View: Pitcher"

    End Sub

    Private Sub tbBtnDisplayPlayerH_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnDisplayPlayerH.Click

        Dim RedName, GreenName, BlueName As String
        GreenName = Application.StartupPath & "\Pics\Help\SplashGreen.png"
        RedName = Application.StartupPath & "\Pics\Help\SplashRed.png"
        BlueName = Application.StartupPath & "\Pics\Help\SplashBlue.png"
        If System.IO.File.Exists(RedName) And System.IO.File.Exists(GreenName) And System.IO.File.Exists(BlueName) Then
            tbBtnDisplayPlayerH.BackColor = Color.DarkGreen
            tbBtnDisplayPlayerP.BackColor = Color.Transparent
            tbBtnDisplayPlayerF.BackColor = Color.Transparent

            tbBtnDisplayPlayerP.BackgroundImage = Image.FromFile(RedName.Replace("\", IO.Path.DirectorySeparatorChar))
            tbBtnDisplayPlayerF.BackgroundImage = Image.FromFile(BlueName.Replace("\", IO.Path.DirectorySeparatorChar))
        End If
        wbHitter.BringToFront()
        GroupBox1.Text = "Player View: Hitter"
    End Sub

    Private Sub tbBtnDisplayPlayerF_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnDisplayPlayerF.Click
        Dim RedName, GreenName, BlueName As String
        GreenName = Application.StartupPath & "\Pics\Help\SplashGreen.png"
        RedName = Application.StartupPath & "\Pics\Help\SplashRed.png"
        BlueName = Application.StartupPath & "\Pics\Help\SplashBlue.png"
        If System.IO.File.Exists(RedName) And System.IO.File.Exists(GreenName) And System.IO.File.Exists(BlueName) Then
            tbBtnDisplayPlayerF.BackColor = Color.DarkGreen
            tbBtnDisplayPlayerP.BackColor = Color.Transparent
            tbBtnDisplayPlayerH.BackColor = Color.Transparent

            tbBtnDisplayPlayerP.BackgroundImage = Image.FromFile(RedName.Replace("\", IO.Path.DirectorySeparatorChar))
            tbBtnDisplayPlayerH.BackgroundImage = Image.FromFile(GreenName.Replace("\", IO.Path.DirectorySeparatorChar))
        End If
        wbFielder.BringToFront()
        GroupBox1.Text = "Player View: Fielder"
    End Sub

    Private Sub tbBtnTurnOffPlayerView_Click(sender As System.Object, e As System.EventArgs) Handles tbBtnTurnOffPlayerView.Click
        ' The message comes first, then 0 is persisted so the panel stays hidden until the toolbar
        ' button sets it back to 1.
        MsgBox("You can turn the Player View option back on again by clicking the ""Player View"" button on the toolbar")
        Dim xmlEle As XmlElement
        xmlEle = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
        xmlEle.SetAttribute("displayRNonWinningPlayer", 0)
        xmlUser.Save(UserFile)
        GroupBox1.SendToBack()

    End Sub


End Class


Class BorderLabel
    Inherits Label

    ''' <summary>
    ''' This default is overwritten from Tag on every paint, so it never shows.
    ''' </summary>
    Public outline_color As Color = Color.White
    Public border_thickness As Integer = 2
    Protected Overloads Overrides Sub OnPaint( _
        ByVal e As System.Windows.Forms.PaintEventArgs)
        ' OnPaint does not call the base class, so the label's normal text is never drawn. The
        ' background must be filled here.
        e.Graphics.FillRectangle(New SolidBrush(Me.BackColor), _
            Me.ClientRectangle)

        ' Draw the text.
        Dim font_path As New Drawing2D.GraphicsPath
        ' Val reads the leading number of Tag as a Win32 colour value in 0x00BBGGRR order, so a
        ' Tag of 255 gives pure red.
        outline_color = ColorTranslator.FromWin32(Val(Tag))
        Dim outline_pen As New Pen(outline_color, border_thickness)
        Dim sf As New StringFormat
        Dim text_brush As Brush
        text_brush = New SolidBrush(Me.ForeColor)
        ' The text becomes a vector path laid out in the client rectangle, so it can be both
        ' stroked and filled.
        font_path.AddString(Me.Text, Me.Font.FontFamily, _
                        Me.Font.Style, Me.Font.Size, _
                        ClientRectangle, sf)

        ' The scale enlarges the path and the pen width, stretching x by 1.3 and y by 1.35. A
        ' point at x = 100 draws at 130, so text near the right edge can be clipped. The
        ' background was filled before scaling and is unaffected.
        e.Graphics.ScaleTransform(1.3, 1.35)
        e.Graphics.SmoothingMode = _
            Drawing2D.SmoothingMode.HighQuality
        ' The outline is stroked before the fill, so the fill covers the inner half of the pen
        ' stroke and only the outer half shows around each glyph.
        e.Graphics.DrawPath(outline_pen, font_path)
        e.Graphics.FillPath(text_brush, font_path)

    End Sub

End Class
