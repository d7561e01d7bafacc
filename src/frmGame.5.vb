' Draws the defence on the stadium picture: it places the nine fielder markers, the position
' buttons and labels, and the ball. UpdateFielders finds the button tied to a fielder and writes
' that fielder's lane letter and depth onto the button's label. It sets the button's arrow image
' from FielderButton, builds the fielder's tooltip and then calls MoveFielderPic. Placement reads
' the shared FielderLane and FielderDepth arrays. It turns them into fractional coordinates from
' xmlBallparkGrid and scales those by the current size of picStadium. Most drawing is skipped when
' ProgramType is "AutoPlay" or "RunSched".
Imports System.Windows.Forms
Imports System.Media
Imports System.Drawing

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' x is a fielding position number and y is a flat array read at two ranges: y(11) to y(20)
    ''' hold the position assigned to buttons 1 to 10, and y(1) to y(10) hold the per-button value
    ''' passed to the stuff extractors. Any call must therefore pass at least 21 values, or the
    ''' search loop will index past the end.
    ''' </summary>
    Sub UpdateFielders(ByVal x As Short, ByVal ParamArray y() As Short)
        Dim i As Short
        Dim responsibleButton As Short = 0

        'find responsible button
        For i = 1 To 10
            ' The first match wins. For example, if y(13) = 6, button 3 is responsible for fielder
            ' 6. A search that reaches i = 10 can still match, but later steps only act on buttons
            ' 1 to 9.
            If y(i + 10) = x Then responsibleButton = i : Exit For
        Next
        'if no button found because match is over or adjusting defensive positions to a homerun, set x to 10 and then use the "X" label as lane
        If responsibleButton = 0 Or x = 10 Then x = 10 : FielderLane(x) = 0 : FielderDepth(x) = 0


        'update label with lane
        Dim laneToPrint As String
        ' Lanes 1 to 15 map to the letters A to O. Any other value, including the 0 written by the
        ' reset above, shows as "X".
        Select Case FielderLane(x)
            Case 1
                laneToPrint = "A"
            Case 2
                laneToPrint = "B"
            Case 3
                laneToPrint = "C"
            Case 4
                laneToPrint = "D"
            Case 5
                laneToPrint = "E"
            Case 6
                laneToPrint = "F"
            Case 7
                laneToPrint = "G"
            Case 8
                laneToPrint = "H"
            Case 9
                laneToPrint = "I"
            Case 10
                laneToPrint = "J"
            Case 11
                laneToPrint = "K"
            Case 12
                laneToPrint = "L"
            Case 13
                laneToPrint = "M"
            Case 14
                laneToPrint = "N"
            Case 15
                laneToPrint = "O"
            Case Else
                laneToPrint = "X"
        End Select
        ' This early exit comes after the reset of slot 10, so in automated modes with CBS set the
        ' arrays are still updated but no control is touched.
        If CBS <> 0 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Then
            Exit Sub
        End If
        ' A label reads lane letter plus depth. For example, lane 3 at depth 4 gives "C4", while
        ' "X" is shown without a depth. The image path has its backslashes swapped for the
        ' platform separator, and Image.FromFile throws if the file is not found under the startup
        ' folder.
        Select Case responsibleButton
            Case 1
                lblPosInfo1.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo1.Text = lblPosInfo1.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo1, lblPosInfo1.Text)
                btnPos1.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 2
                lblPosInfo2.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo2.Text = lblPosInfo2.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo2, lblPosInfo2.Text)
                btnPos2.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 3
                lblPosInfo3.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo3.Text = lblPosInfo3.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo3, lblPosInfo3.Text)
                btnPos3.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 4
                lblPosInfo4.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo4.Text = lblPosInfo4.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo4, lblPosInfo4.Text)
                btnPos4.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 5
                lblPosInfo5.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo5.Text = lblPosInfo5.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo5, lblPosInfo5.Text)
                btnPos5.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 6
                lblPosInfo6.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo6.Text = lblPosInfo6.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo6, lblPosInfo6.Text)
                btnPos6.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 7
                lblPosInfo7.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo7.Text = lblPosInfo7.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo7, lblPosInfo7.Text)
                btnPos7.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 8
                lblPosInfo8.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo8.Text = lblPosInfo8.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo8, lblPosInfo8.Text)
                btnPos8.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
            Case 9
                lblPosInfo9.Text = laneToPrint
                If laneToPrint <> "X" Then lblPosInfo9.Text = lblPosInfo9.Text & FielderDepth(x).ToString()
                ToolTip1.SetToolTip(lblPosInfo9, lblPosInfo9.Text)
                btnPos9.BackgroundImage = Image.FromFile(Application.StartupPath & FielderButton(x).Replace("\", IO.Path.DirectorySeparatorChar))
        End Select

        'update tooltip w/ fielder last name
        Select Case x
            ' Only positions 1 to 9 get a tooltip and a marker move. The pitcher's tooltip adds a
            ' hold value, the catcher's adds ExtractArmC, and the outfielders (7 to 9) add
            ' ExtractArm. When x was forced to 10, this whole block is skipped, so y(0) is never
            ' read.
            Case 1
                ToolTip1.SetToolTip(picFielder1, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "1") & " hold " & stuff.ExtractHold(y(responsibleButton)))
                MoveFielderPic(x, picFielder1)
            Case 2
                ToolTip1.SetToolTip(picFielder2, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "2") & " arm " & stuff.ExtractArmC(y(responsibleButton)))
                MoveFielderPic(x, picFielder2)
            Case 3
                ToolTip1.SetToolTip(picFielder3, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "3"))
                MoveFielderPic(x, picFielder3)
            Case 4
                ToolTip1.SetToolTip(picFielder4, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "4"))
                MoveFielderPic(x, picFielder4)
            Case 5
                ToolTip1.SetToolTip(picFielder5, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "5"))
                MoveFielderPic(x, picFielder5)
            Case 6
                ToolTip1.SetToolTip(picFielder6, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "6"))
                MoveFielderPic(x, picFielder6)
            Case 7
                ToolTip1.SetToolTip(picFielder7, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "7") & " arm " & stuff.ExtractArm(y(responsibleButton)))
                MoveFielderPic(x, picFielder7)
            Case 8
                ToolTip1.SetToolTip(picFielder8, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "8") & " arm " & stuff.ExtractArm(y(responsibleButton)))
                MoveFielderPic(x, picFielder8)
            Case 9
                ToolTip1.SetToolTip(picFielder9, stuff.ExtractLastName(y(responsibleButton)) & " " & stuff.FindPos(y(responsibleButton), "9") & " arm " & stuff.ExtractArm(y(responsibleButton)))
                MoveFielderPic(x, picFielder9)
        End Select


        'update picmovements
        FielderDepth = FielderDepth
        FielderLane = FielderLane

        'disable responsible button
        Select Case responsibleButton
            ' The button is disabled first, and the check below decides whether it comes back. For
            ' positions 3 to 9 the net result is an enabled button. For pitcher, catcher and the
            ' reset cases (1, 2, 0, 10) it stays disabled.
            Case 1
                btnPos1.Enabled = False
            Case 2
                btnPos2.Enabled = False
            Case 3
                btnPos3.Enabled = False
            Case 4
                btnPos4.Enabled = False
            Case 5
                btnPos5.Enabled = False
            Case 6
                btnPos6.Enabled = False
            Case 7
                btnPos7.Enabled = False
            Case 8
                btnPos8.Enabled = False
            Case 9
                btnPos9.Enabled = False
        End Select

        'enable it again
        If x = 1 Or x = 2 Or x = 0 Or x = 10 Then Exit Sub
        Select Case responsibleButton
            Case 1
                btnPos1.Enabled = True
            Case 2
                btnPos2.Enabled = True
            Case 3
                btnPos3.Enabled = True
            Case 4
                btnPos4.Enabled = True
            Case 5
                btnPos5.Enabled = True
            Case 6
                btnPos6.Enabled = True
            Case 7
                btnPos7.Enabled = True
            Case 8
                btnPos8.Enabled = True
            Case 9
                btnPos9.Enabled = True
        End Select

    End Sub


    ''' <summary>
    ''' Compares the fielder's lane with a reference lane for the position and its depth with a
    ''' normal band, to pick an arrow image. The reference lane is 13 for positions 3 and 9, 10 for
    ''' 4, 3 for 5 and 7, 6 for 6, and 8 for 8. The depth band is 2 to 4 for infielders and 7 to 9
    ''' for outfielders. For example, fielder 6 in lane 8 at depth 1 is right and in, giving
    ''' arrowAllInRight3.
    ''' </summary>
    Function FielderButton(ByVal x As Short) As String

        Dim deep As Boolean
        Dim buttonImage As String
        Dim moveIn As Boolean
        Dim isLeft As Boolean
        Dim isRight As Boolean

        Select Case x

            ' Pitcher and catcher, and any position number not listed, leave every flag False, so
            ' they always get the plain arrowAllNormal3 image.
            Case 1, 2


            Case 3
                ' A lane equal to the reference sets neither side flag. A reset lane of 0 counts
                ' as left of every reference.
                If FielderLane(x) > 13 Then isRight = True
                If FielderLane(x) < 13 Then isLeft = True
                If FielderDepth(x) < 2 Then moveIn = True
                If FielderDepth(x) > 4 Then deep = True


            Case 4
                If FielderLane(x) > 10 Then isRight = True
                If FielderLane(x) < 10 Then isLeft = True
                If FielderDepth(x) < 2 Then moveIn = True
                If FielderDepth(x) > 4 Then deep = True


            Case 5
                If FielderLane(x) > 3 Then isRight = True
                If FielderLane(x) < 3 Then isLeft = True
                If FielderDepth(x) < 2 Then moveIn = True
                If FielderDepth(x) > 4 Then deep = True

            Case 6
                If FielderLane(x) > 6 Then isRight = True
                If FielderLane(x) < 6 Then isLeft = True
                If FielderDepth(x) < 2 Then moveIn = True
                If FielderDepth(x) > 4 Then deep = True


            Case 7
                If FielderLane(x) > 3 Then isRight = True
                If FielderLane(x) < 3 Then isLeft = True
                If FielderDepth(x) < 7 Then moveIn = True
                If FielderDepth(x) > 9 Then deep = True


            Case 8
                If FielderLane(x) > 8 Then isRight = True
                If FielderLane(x) < 8 Then isLeft = True
                If FielderDepth(x) < 7 Then moveIn = True
                If FielderDepth(x) > 9 Then deep = True


            Case 9
                If FielderLane(x) > 13 Then isRight = True
                If FielderLane(x) < 13 Then isLeft = True
                If FielderDepth(x) < 7 Then moveIn = True
                If FielderDepth(x) > 9 Then deep = True

        End Select

        ' isRight and isLeft cannot both be True, and moveIn and deep cannot both be True, so
        ' these nine branches cover every reachable combination and buttonImage is always
        ' assigned.
        If isRight = False And isLeft = False And moveIn = False And deep = False Then
            buttonImage = "\Pics\arrowAllNormal3.png"
        ElseIf isRight = True And isLeft = False And moveIn = False And deep = False Then
            buttonImage = "\Pics\arrowAllRight3.png"
        ElseIf isRight = True And isLeft = False And moveIn = True And deep = False Then
            buttonImage = "\Pics\arrowAllInRight3.png"
        ElseIf isRight = True And isLeft = False And moveIn = False And deep = True Then
            buttonImage = "\Pics\arrowAllDeepRight3.png"

        ElseIf isRight = False And isLeft = True And moveIn = False And deep = False Then
            buttonImage = "\Pics\arrowAllLeft3.png"
        ElseIf isRight = False And isLeft = True And moveIn = True And deep = False Then
            buttonImage = "\Pics\arrowAllInLeft3.png"
        ElseIf isRight = False And isLeft = True And moveIn = False And deep = True Then
            buttonImage = "\Pics\arrowAllDeepLeft3.png"

        ElseIf isRight = False And isLeft = False And moveIn = True And deep = False Then
            buttonImage = "\Pics\arrowAllIn3.png"
        ElseIf isRight = False And isLeft = False And moveIn = False And deep = True Then
            buttonImage = "\Pics\arrowAllDeep3.png"
        End If
        Return buttonImage

    End Function

    ''' <summary>
    ''' Positions a Label for fielder p. The pitcher uses fixed fractions of the stadium, and the
    ''' catcher uses the same horizontal fraction with the label's bottom edge on the stadium's
    ''' bottom. All other positions take their fractions from the grid. The label is centred
    ''' horizontally at the point, while its top edge, not its centre, sits at the point.
    ''' </summary>
    Sub MoveFielder(ByVal p As Short, ByVal L As Label)
        Dim SubDepth As Short = 0
        Dim Lane As Short = 1

        Dim stadiumwidth As Integer
        Dim stadiumheight As Integer

        stadiumwidth = picStadium.Width
        stadiumheight = picStadium.Height

        Dim cx As Single
        Dim cy As Single

        If p = 1 Then
            cx = 0.4951506F
            cy = 0.7916943F
        ElseIf p = 2 Then
            cx = 0.4951506F
            ' The division happens in floating point. For example, a stadium 500 high and a label
            ' 20 high give 0.96, so Top becomes 480 and the label ends flush with the bottom.
            cy = ((stadiumheight - L.Height) / stadiumheight)
        Else
            SubDepth = FielderDepth(p)
            Lane = FielderLane(p)

            If SubDepth = 0 Then SubDepth = 21 '9 pixel chart

            ' XPath indices start at 1, so this selects the Lane-th x element under the
            ' SubDepth-th DEPTH element. Val returns 0 for text that does not start with a number.
            ' A depth or lane with no matching node makes SelectSingleNode return Nothing, and
            ' reading InnerText then throws.
            cx = CType(Val(xmlBallparkGrid.SelectSingleNode("/BALLPARKDATA/DEPTH[" & SubDepth & "]/x[" & Lane & "]").InnerText.Trim), Single)
            cy = CType(Val(xmlBallparkGrid.SelectSingleNode("/BALLPARKDATA/DEPTH[" & SubDepth & "]/y[" & Lane & "]").InnerText.Trim), Single)
        End If

        ' Colour and bold are reset on every call, so a label does not keep red or gold from an
        ' earlier placement.
        L.ForeColor = Color.White
        L.Font = New Font(L.Font, FontStyle.Bold)
        ' Red marks a fielder whose stored depth was 0 and who was drawn at grid row 21. Gold
        ' marks one specific depth-1 lane for each of positions 3, 4, 5 and 6.
        If SubDepth = 21 Then
            L.ForeColor = Color.Red
        Else
            If p = 3 Then
                If SubDepth = 1 And Lane = 15 Then
                    L.ForeColor = Color.Gold
                End If
            ElseIf p = 4 Then
                If SubDepth = 1 And Lane = 7 Then
                    L.ForeColor = Color.Gold
                End If
            ElseIf p = 6 Then
                If SubDepth = 1 And Lane = 7 Then
                    L.ForeColor = Color.Gold
                End If
            ElseIf p = 5 Then
                If SubDepth = 1 And Lane = 1 Then
                    L.ForeColor = Color.Gold
                End If
            End If
        End If


        ' For example, a stadium 600 wide, cx 0.5 and a label 40 wide give Left = 300 - 20 = 280.
        L.Left = CType((stadiumwidth * cx) - (L.Width \ 2), Integer)
        L.Top = CType((stadiumheight * cy), Integer)

    End Sub

    ''' <summary>
    ''' Does the same grid lookup as MoveFielder for a PictureBox, with two differences. A depth of
    ''' 0 falls back to row 23 instead of 21, and the picture is centred on the point both
    ''' horizontally and vertically.
    ''' </summary>
    Sub MoveFielderPic(ByVal p As Short, ByVal L As PictureBox)
        Dim SubDepth As Short = 0
        Dim Lane As Short = 1

        Dim stadiumwidth As Integer
        Dim stadiumheight As Integer

        stadiumwidth = picStadium.Width
        stadiumheight = picStadium.Height

        Dim cx As Single
        Dim cy As Single

        If p = 1 Then
            cx = 0.4951506F
            cy = 0.7916943F
        ElseIf p = 2 Then
            cx = 0.4951506F
            cy = ((stadiumheight - L.Height) / stadiumheight)
        Else
            SubDepth = FielderDepth(p)
            Lane = FielderLane(p)

            If SubDepth = 0 Then SubDepth = 23 '9 pixel chart

            cx = CType(Val(xmlBallparkGrid.SelectSingleNode("/BALLPARKDATA/DEPTH[" & SubDepth & "]/x[" & Lane & "]").InnerText.Trim), Single)
            cy = CType(Val(xmlBallparkGrid.SelectSingleNode("/BALLPARKDATA/DEPTH[" & SubDepth & "]/y[" & Lane & "]").InnerText.Trim), Single)
        End If
        ' Moves the picture in interactive modes, and in AutoPlay or RunSched only when
        ' UseAutoPlayGraphics is 1. Otherwise the marker stays where it was.
        If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or ((ProgramType <> "AutoPlay") And (ProgramType <> "RunSched")) Then
            L.Location = New Point(CType((stadiumwidth * cx) - (L.Width \ 2), Integer), CType((stadiumheight * cy) - (L.Height \ 2), Integer))
        End If
    End Sub

    ''' <summary>
    ''' Places the ball at grid lane Ln and depth Dp. The pair (0, 0) means the pitcher's spot,
    ''' using the same fractions as position 1. Depth is clamped to 1 to 22 but the lane is not, so
    ''' the lane must match an existing x and y element in the grid.
    ''' </summary>
    Sub MoveBaseball(ByVal Ln As Short, ByVal Dp As Short)

        Dim stadiumwidth As Integer
        Dim stadiumheight As Integer

        stadiumwidth = picStadium.Width
        stadiumheight = picStadium.Height

        Dim cx As Single
        Dim cy As Single

        If ProgramType = "AutoPlay" Or ProgramType = "RunSched" Then
            Exit Sub
        End If

        If Ln = 0 And Dp = 0 Then
            cx = 0.4951506F
            cy = 0.7916943F
        Else
            If Dp > 22 Then Dp = 22
            If Dp < 1 Then Dp = 1
            cx = (Val(xmlBallparkGrid.SelectSingleNode("/BALLPARKDATA/DEPTH[" & Dp & "]/x[" & Ln & "]").InnerText.Trim))
            cy = (Val(xmlBallparkGrid.SelectSingleNode("/BALLPARKDATA/DEPTH[" & Dp & "]/y[" & Ln & "]").InnerText.Trim))
        End If

        ' The ball is centred horizontally with its bottom edge on the point, so it sits just
        ' above the spot.
        picBall.Left = CType((stadiumwidth * cx) - (picBall.Width \ 2), Integer)
        picBall.Top = CType((stadiumheight * cy) - (picBall.Height), Integer)

        picBall.Location = New Point(CType((stadiumwidth * cx) - (picBall.Width \ 2), Integer), CType((stadiumheight * cy) - (picBall.Height), Integer))

    End Sub

    ''' <summary>
    ''' Moves the ball onto fielder fldr's picture. It uses that picture's top-left corner, shifted
    ''' down by 80 percent of the ball's height. For example, a fielder at (200, 150) and a ball 10
    ''' high give (200, 158).
    ''' </summary>
    Sub MoveBaseball2(ByVal fldr As Short)

        Dim stadiumwidth As Integer
        Dim stadiumheight As Integer

        stadiumwidth = picStadium.Width
        stadiumheight = picStadium.Height

        Dim cx As Single
        Dim cy As Single

        If ProgramType = "AutoPlay" Or ProgramType = "RunSched" Then
            Exit Sub
        End If

        ' A fldr outside 1 to 9 leaves cx and cy at 0, so the ball goes to the stadium's left edge
        ' at the same downward offset.
        Select Case fldr
            Case 1
                cx = picFielder1.Left
                cy = picFielder1.Top
            Case 2
                cx = picFielder2.Left
                cy = picFielder2.Top
            Case 3
                cx = picFielder3.Left
                cy = picFielder3.Top
            Case 4
                cx = picFielder4.Left
                cy = picFielder4.Top
            Case 5
                cx = picFielder5.Left
                cy = picFielder5.Top
            Case 6
                cx = picFielder6.Left
                cy = picFielder6.Top
            Case 7
                cx = picFielder7.Left
                cy = picFielder7.Top
            Case 8
                cx = picFielder8.Left
                cy = picFielder8.Top
            Case 9
                cx = picFielder9.Left
                cy = picFielder9.Top
        End Select

        picBall.Location = New Point(CType((cx), Integer), CType((cy + (picBall.Height * 0.8)), Integer))

    End Sub


End Class
