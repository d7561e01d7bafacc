Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Dn2, 4, 6)
        Me.TableLayoutPanel45.Controls.Add(Me.Label79, 0, 5)
        Me.TableLayoutPanel45.Controls.Add(Me.Label78, 0, 4)
        Me.TableLayoutPanel45.Controls.Add(Me.Label77, 0, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Dn1, 4, 5)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosDn2, 2, 6)
        Me.TableLayoutPanel45.Controls.Add(Me.Label76, 0, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.Label81, 0, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Tie, 4, 4)
        Me.TableLayoutPanel45.Controls.Add(Me.Label82, 0, 7)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosUp4, 2, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosDn1, 2, 5)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Up1, 4, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosUp2, 2, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosUp1, 2, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosTie, 2, 4)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Up2, 4, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Up4, 4, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Up4, 6, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Up2, 6, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Up1, 6, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Tie, 6, 4)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Dn1, 6, 5)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Dn2, 6, 6)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold2Dn4, 6, 7)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Up4, 8, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Up2, 8, 2)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Up1, 8, 3)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Tie, 8, 4)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Dn1, 8, 5)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Dn2, 8, 6)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold3Dn4, 8, 7)
        Me.TableLayoutPanel45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel45.Location = New System.Drawing.Point(8, 404)
        Me.TableLayoutPanel45.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel45.Name = "TableLayoutPanel45"
        Me.TableLayoutPanel45.RowCount = 9
        Me.TableLayoutPanel43.SetRowSpan(Me.TableLayoutPanel45, 4)
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel45.Size = New System.Drawing.Size(1410, 264)
        Me.TableLayoutPanel45.TabIndex = 1
        '
        'Label75
        '
        Me.Label75.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.DarkGreen
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(990, 2)
        Me.Label75.Name = "Label75"
        Me.TableLayoutPanel45.SetRowSpan(Me.Label75, 7)
        Me.Label75.Size = New System.Drawing.Size(135, 259)
        Me.Label75.TabIndex = 3
        Me.Label75.Text = "Hold Runner at 3rd"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.DarkGreen
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(708, 2)
        Me.Label74.Name = "Label74"
        Me.TableLayoutPanel45.SetRowSpan(Me.Label74, 7)
        Me.Label74.Size = New System.Drawing.Size(135, 259)
        Me.Label74.TabIndex = 3
        Me.Label74.Text = "Hold Runner at 2nd"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.DarkGreen
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(426, 2)
        Me.Label73.Name = "Label73"
        Me.TableLayoutPanel45.SetRowSpan(Me.Label73, 7)
        Me.Label73.Size = New System.Drawing.Size(135, 259)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "Hold Runner at 1st"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkHold1Dn4
        '
        Me.trkHold1Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Dn4.LargeChange = 2
        Me.trkHold1Dn4.Location = New System.Drawing.Point(568, 229)
        Me.trkHold1Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Dn4.Minimum = -10
        Me.trkHold1Dn4.Name = "trkHold1Dn4"
        Me.trkHold1Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Dn4.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.trkHold1Dn4, "0")
        '
        'Label72
        '
        Me.Label72.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.DarkGreen
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(144, 2)
        Me.Label72.Name = "Label72"
        Me.TableLayoutPanel45.SetRowSpan(Me.Label72, 7)
        Me.Label72.Size = New System.Drawing.Size(135, 259)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "Position Fielders based on Pull Tendencies"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkPosDn4
        '
        Me.trkPosDn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosDn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosDn4.LargeChange = 2
        Me.trkPosDn4.Location = New System.Drawing.Point(286, 229)
        Me.trkPosDn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosDn4.Minimum = -10
        Me.trkPosDn4.Name = "trkPosDn4"
        Me.trkPosDn4.Size = New System.Drawing.Size(133, 27)
        Me.trkPosDn4.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.trkPosDn4, "0")
        '
        'Label80
        '
        Me.Label80.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(0, 187)
        Me.Label80.Margin = New System.Windows.Forms.Padding(0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(141, 37)
        Me.Label80.TabIndex = 11
        Me.Label80.Text = "Dn 2-3"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trkHold1Dn2
        '
        Me.trkHold1Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Dn2.LargeChange = 2
        Me.trkHold1Dn2.Location = New System.Drawing.Point(568, 192)
        Me.trkHold1Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Dn2.Minimum = -10
        Me.trkHold1Dn2.Name = "trkHold1Dn2"
        Me.trkHold1Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Dn2.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.trkHold1Dn2, "0")
        '
        'Label79
        '
        Me.Label79.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(0, 150)
        Me.Label79.Margin = New System.Windows.Forms.Padding(0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(141, 37)
        Me.Label79.TabIndex = 10
        Me.Label79.Text = "Dn 1"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(0, 113)
        Me.Label78.Margin = New System.Windows.Forms.Padding(0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(141, 37)
        Me.Label78.TabIndex = 9
        Me.Label78.Text = "Tie"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(0, 76)
        Me.Label77.Margin = New System.Windows.Forms.Padding(0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(141, 37)
        Me.Label77.TabIndex = 8
        Me.Label77.Text = "Up 1"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trkHold1Dn1
        '
        Me.trkHold1Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Dn1.LargeChange = 2
        Me.trkHold1Dn1.Location = New System.Drawing.Point(568, 155)
        Me.trkHold1Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Dn1.Minimum = -10
        Me.trkHold1Dn1.Name = "trkHold1Dn1"
        Me.trkHold1Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Dn1.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.trkHold1Dn1, "0")
        '
        'trkPosDn2
        '
        Me.trkPosDn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosDn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosDn2.LargeChange = 2
        Me.trkPosDn2.Location = New System.Drawing.Point(286, 192)
        Me.trkPosDn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosDn2.Minimum = -10
        Me.trkPosDn2.Name = "trkPosDn2"
        Me.trkPosDn2.Size = New System.Drawing.Size(133, 27)
        Me.trkPosDn2.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.trkPosDn2, "0")
        '
        'Label76
        '
        Me.Label76.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(0, 39)
        Me.Label76.Margin = New System.Windows.Forms.Padding(0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(141, 37)
        Me.Label76.TabIndex = 7
        Me.Label76.Text = "Up 2-3"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(0, 2)
        Me.Label81.Margin = New System.Windows.Forms.Padding(0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(141, 37)
        Me.Label81.TabIndex = 12
        Me.Label81.Text = "Up 4+"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trkHold1Tie
        '
        Me.trkHold1Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Tie.LargeChange = 2
        Me.trkHold1Tie.Location = New System.Drawing.Point(568, 118)
        Me.trkHold1Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Tie.Minimum = -10
        Me.trkHold1Tie.Name = "trkHold1Tie"
        Me.trkHold1Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Tie.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.trkHold1Tie, "0")
        '
        'Label82
        '
        Me.Label82.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(0, 224)
        Me.Label82.Margin = New System.Windows.Forms.Padding(0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(141, 37)
        Me.Label82.TabIndex = 13
        Me.Label82.Text = "Dn 4+"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'trkPosUp4
        '
        Me.trkPosUp4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosUp4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosUp4.LargeChange = 2
        Me.trkPosUp4.Location = New System.Drawing.Point(286, 7)
        Me.trkPosUp4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosUp4.Minimum = -10
        Me.trkPosUp4.Name = "trkPosUp4"
        Me.trkPosUp4.Size = New System.Drawing.Size(133, 27)
        Me.trkPosUp4.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.trkPosUp4, "0")
        '
        'trkPosDn1
        '
        Me.trkPosDn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosDn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosDn1.LargeChange = 2
        Me.trkPosDn1.Location = New System.Drawing.Point(286, 155)
        Me.trkPosDn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosDn1.Minimum = -10
        Me.trkPosDn1.Name = "trkPosDn1"
        Me.trkPosDn1.Size = New System.Drawing.Size(133, 27)
        Me.trkPosDn1.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.trkPosDn1, "0")
        '
        'trkHold1Up1
        '
        Me.trkHold1Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Up1.LargeChange = 2
        Me.trkHold1Up1.Location = New System.Drawing.Point(568, 81)
        Me.trkHold1Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Up1.Minimum = -10
        Me.trkHold1Up1.Name = "trkHold1Up1"
        Me.trkHold1Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Up1.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.trkHold1Up1, "0")
        '
        'trkPosUp2
        '
        Me.trkPosUp2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosUp2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosUp2.LargeChange = 2
        Me.trkPosUp2.Location = New System.Drawing.Point(286, 44)
        Me.trkPosUp2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosUp2.Minimum = -10
        Me.trkPosUp2.Name = "trkPosUp2"
        Me.trkPosUp2.Size = New System.Drawing.Size(133, 27)
        Me.trkPosUp2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.trkPosUp2, "0")
        '
        'trkPosUp1
        '
        Me.trkPosUp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosUp1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosUp1.LargeChange = 2
        Me.trkPosUp1.Location = New System.Drawing.Point(286, 81)
        Me.trkPosUp1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosUp1.Minimum = -10
        Me.trkPosUp1.Name = "trkPosUp1"
        Me.trkPosUp1.Size = New System.Drawing.Size(133, 27)
        Me.trkPosUp1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.trkPosUp1, "0")
        '
        'trkPosTie
        '
        Me.trkPosTie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkPosTie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkPosTie.LargeChange = 2
        Me.trkPosTie.Location = New System.Drawing.Point(286, 118)
        Me.trkPosTie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkPosTie.Minimum = -10
        Me.trkPosTie.Name = "trkPosTie"
        Me.trkPosTie.Size = New System.Drawing.Size(133, 27)
        Me.trkPosTie.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.trkPosTie, "0")
        '
        'trkHold1Up2
        '
        Me.trkHold1Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Up2.LargeChange = 2
        Me.trkHold1Up2.Location = New System.Drawing.Point(568, 44)
        Me.trkHold1Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Up2.Minimum = -10
        Me.trkHold1Up2.Name = "trkHold1Up2"
        Me.trkHold1Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Up2.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.trkHold1Up2, "0")
        '
        'trkHold1Up4
        '
        Me.trkHold1Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold1Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold1Up4.LargeChange = 2
        Me.trkHold1Up4.Location = New System.Drawing.Point(568, 7)
        Me.trkHold1Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold1Up4.Minimum = -10
        Me.trkHold1Up4.Name = "trkHold1Up4"
        Me.trkHold1Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkHold1Up4.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.trkHold1Up4, "0")
        '
        'trkHold2Up4
        '
        Me.trkHold2Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Up4.LargeChange = 2
        Me.trkHold2Up4.Location = New System.Drawing.Point(850, 7)
        Me.trkHold2Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Up4.Minimum = -10
        Me.trkHold2Up4.Name = "trkHold2Up4"
        Me.trkHold2Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Up4.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.trkHold2Up4, "0")
        '
        'trkHold2Up2
        '
        Me.trkHold2Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Up2.LargeChange = 2
        Me.trkHold2Up2.Location = New System.Drawing.Point(850, 44)
        Me.trkHold2Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Up2.Minimum = -10
        Me.trkHold2Up2.Name = "trkHold2Up2"
        Me.trkHold2Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Up2.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.trkHold2Up2, "0")
        '
        'trkHold2Up1
        '
        Me.trkHold2Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Up1.LargeChange = 2
        Me.trkHold2Up1.Location = New System.Drawing.Point(850, 81)
        Me.trkHold2Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Up1.Minimum = -10
        Me.trkHold2Up1.Name = "trkHold2Up1"
        Me.trkHold2Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Up1.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.trkHold2Up1, "0")
        '
        'trkHold2Tie
        '
        Me.trkHold2Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Tie.LargeChange = 2
        Me.trkHold2Tie.Location = New System.Drawing.Point(850, 118)
        Me.trkHold2Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Tie.Minimum = -10
        Me.trkHold2Tie.Name = "trkHold2Tie"
        Me.trkHold2Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Tie.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.trkHold2Tie, "0")
        '
        'trkHold2Dn1
        '
        Me.trkHold2Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Dn1.LargeChange = 2
        Me.trkHold2Dn1.Location = New System.Drawing.Point(850, 155)
        Me.trkHold2Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Dn1.Minimum = -10
        Me.trkHold2Dn1.Name = "trkHold2Dn1"
        Me.trkHold2Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Dn1.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.trkHold2Dn1, "0")
        '
        'trkHold2Dn2
        '
        Me.trkHold2Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Dn2.LargeChange = 2
        Me.trkHold2Dn2.Location = New System.Drawing.Point(850, 192)
        Me.trkHold2Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Dn2.Minimum = -10
        Me.trkHold2Dn2.Name = "trkHold2Dn2"
        Me.trkHold2Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Dn2.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHold2Dn2, "0")
        '
        'trkHold2Dn4
        '
        Me.trkHold2Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold2Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold2Dn4.LargeChange = 2
        Me.trkHold2Dn4.Location = New System.Drawing.Point(850, 229)
        Me.trkHold2Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold2Dn4.Minimum = -10
        Me.trkHold2Dn4.Name = "trkHold2Dn4"
        Me.trkHold2Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkHold2Dn4.TabIndex = 61
        Me.ToolTip1.SetToolTip(Me.trkHold2Dn4, "0")
        '
        'trkHold3Up4
        '
        Me.trkHold3Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Up4.LargeChange = 2
        Me.trkHold3Up4.Location = New System.Drawing.Point(1132, 7)
        Me.trkHold3Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Up4.Minimum = -10
        Me.trkHold3Up4.Name = "trkHold3Up4"
        Me.trkHold3Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Up4.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.trkHold3Up4, "0")
        '
        'trkHold3Up2
        '
        Me.trkHold3Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Up2.LargeChange = 2
        Me.trkHold3Up2.Location = New System.Drawing.Point(1132, 44)
        Me.trkHold3Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Up2.Minimum = -10
        Me.trkHold3Up2.Name = "trkHold3Up2"
        Me.trkHold3Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Up2.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.trkHold3Up2, "0")
        '
        'trkHold3Up1
        '
        Me.trkHold3Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Up1.LargeChange = 2
        Me.trkHold3Up1.Location = New System.Drawing.Point(1132, 81)
        Me.trkHold3Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Up1.Minimum = -10
        Me.trkHold3Up1.Name = "trkHold3Up1"
        Me.trkHold3Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Up1.TabIndex = 64
        Me.ToolTip1.SetToolTip(Me.trkHold3Up1, "0")
        '
        'trkHold3Tie
        '
        Me.trkHold3Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Tie.LargeChange = 2
        Me.trkHold3Tie.Location = New System.Drawing.Point(1132, 118)
        Me.trkHold3Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Tie.Minimum = -10
        Me.trkHold3Tie.Name = "trkHold3Tie"
        Me.trkHold3Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Tie.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.trkHold3Tie, "0")
        '
        'trkHold3Dn1
        '
        Me.trkHold3Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Dn1.LargeChange = 2
        Me.trkHold3Dn1.Location = New System.Drawing.Point(1132, 155)
        Me.trkHold3Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Dn1.Minimum = -10
        Me.trkHold3Dn1.Name = "trkHold3Dn1"
        Me.trkHold3Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Dn1.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.trkHold3Dn1, "0")
        '
        'trkHold3Dn2
        '
        Me.trkHold3Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Dn2.LargeChange = 2
        Me.trkHold3Dn2.Location = New System.Drawing.Point(1132, 192)
        Me.trkHold3Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Dn2.Minimum = -10
        Me.trkHold3Dn2.Name = "trkHold3Dn2"
        Me.trkHold3Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Dn2.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.trkHold3Dn2, "0")
        '
        'trkHold3Dn4
        '
        Me.trkHold3Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHold3Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHold3Dn4.LargeChange = 2
        Me.trkHold3Dn4.Location = New System.Drawing.Point(1132, 229)
        Me.trkHold3Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHold3Dn4.Minimum = -10
        Me.trkHold3Dn4.Name = "trkHold3Dn4"
        Me.trkHold3Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkHold3Dn4.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.trkHold3Dn4, "0")
        '
        'TableLayoutPanel46
        '
        Me.TableLayoutPanel46.ColumnCount = 10
        Me.TableLayoutPanel43.SetColumnSpan(Me.TableLayoutPanel46, 10)
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel46.Controls.Add(Me.Label96, 4, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.Label95, 3, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Dn4, 7, 7)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Dn2, 7, 6)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Dn1, 7, 5)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Tie, 7, 4)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Up1, 7, 3)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Up2, 7, 2)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn101Up4, 7, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.Label84, 2, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Up4, 5, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfDn4, 1, 7)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfDn23, 1, 6)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfDn1, 1, 5)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfTie, 1, 4)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfUp1, 1, 3)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfUp23, 1, 2)
        Me.TableLayoutPanel46.Controls.Add(Me.rdoInfUp4, 1, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Up2, 5, 2)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Up1, 5, 3)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Tie, 5, 4)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Dn1, 5, 5)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Dn2, 5, 6)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn001Dn4, 5, 7)
        Me.TableLayoutPanel46.Controls.Add(Me.Label94, 6, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Up4, 8, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Up2, 8, 2)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Up1, 8, 3)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Tie, 8, 4)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Dn1, 8, 5)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Dn2, 8, 6)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn011Dn4, 8, 7)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Up4, 9, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Up2, 9, 2)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Up1, 9, 3)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Tie, 9, 4)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Dn1, 9, 5)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Dn2, 9, 6)
        Me.TableLayoutPanel46.Controls.Add(Me.trkIn111Dn4, 9, 7)
        Me.TableLayoutPanel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel46.Location = New System.Drawing.Point(8, 74)
        Me.TableLayoutPanel46.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel46.Name = "TableLayoutPanel46"
        Me.TableLayoutPanel46.RowCount = 9
        Me.TableLayoutPanel43.SetRowSpan(Me.TableLayoutPanel46, 4)
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel46.Size = New System.Drawing.Size(1410, 264)
        Me.TableLayoutPanel46.TabIndex = 9
        '
        'Label96
        '
        Me.Label96.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Red
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.White
        Me.Label96.Location = New System.Drawing.Point(564, 2)
        Me.Label96.Margin = New System.Windows.Forms.Padding(0)
        Me.Label96.Name = "Label96"
        Me.TableLayoutPanel46.SetRowSpan(Me.Label96, 7)
        Me.Label96.Size = New System.Drawing.Size(141, 259)
        Me.Label96.TabIndex = 18
        Me.Label96.Text = "X"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Red
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.White
        Me.Label95.Location = New System.Drawing.Point(423, 2)
        Me.Label95.Margin = New System.Windows.Forms.Padding(0)
        Me.Label95.Name = "Label95"
        Me.TableLayoutPanel46.SetRowSpan(Me.Label95, 7)
        Me.Label95.Size = New System.Drawing.Size(141, 259)
        Me.Label95.TabIndex = 18
        Me.Label95.Text = "X"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkIn101Dn4
        '
        Me.trkIn101Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Dn4.LargeChange = 2
        Me.trkIn101Dn4.Location = New System.Drawing.Point(991, 229)
        Me.trkIn101Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Dn4.Minimum = -10
        Me.trkIn101Dn4.Name = "trkIn101Dn4"
        Me.trkIn101Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Dn4.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.trkIn101Dn4, "0")
        '
        'trkIn101Dn2
        '
        Me.trkIn101Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Dn2.LargeChange = 2
        Me.trkIn101Dn2.Location = New System.Drawing.Point(991, 192)
        Me.trkIn101Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Dn2.Minimum = -10
        Me.trkIn101Dn2.Name = "trkIn101Dn2"
        Me.trkIn101Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Dn2.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.trkIn101Dn2, "0")
        '
        'trkIn101Dn1
        '
        Me.trkIn101Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Dn1.LargeChange = 2
        Me.trkIn101Dn1.Location = New System.Drawing.Point(991, 155)
        Me.trkIn101Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Dn1.Minimum = -10
        Me.trkIn101Dn1.Name = "trkIn101Dn1"
        Me.trkIn101Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Dn1.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.trkIn101Dn1, "0")
        '
        'trkIn101Tie
        '
        Me.trkIn101Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Tie.LargeChange = 2
        Me.trkIn101Tie.Location = New System.Drawing.Point(991, 118)
        Me.trkIn101Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Tie.Minimum = -10
        Me.trkIn101Tie.Name = "trkIn101Tie"
        Me.trkIn101Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Tie.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.trkIn101Tie, "0")
        '
        'trkIn101Up1
        '
        Me.trkIn101Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Up1.LargeChange = 2
        Me.trkIn101Up1.Location = New System.Drawing.Point(991, 81)
        Me.trkIn101Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Up1.Minimum = -10
        Me.trkIn101Up1.Name = "trkIn101Up1"
        Me.trkIn101Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Up1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.trkIn101Up1, "0")
        '
        'trkIn101Up2
        '
        Me.trkIn101Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Up2.LargeChange = 2
        Me.trkIn101Up2.Location = New System.Drawing.Point(991, 44)
        Me.trkIn101Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Up2.Minimum = -10
        Me.trkIn101Up2.Name = "trkIn101Up2"
        Me.trkIn101Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Up2.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.trkIn101Up2, "0")
        '
        'trkIn101Up4
        '
        Me.trkIn101Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn101Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn101Up4.LargeChange = 2
        Me.trkIn101Up4.Location = New System.Drawing.Point(991, 7)
        Me.trkIn101Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn101Up4.Minimum = -10
        Me.trkIn101Up4.Name = "trkIn101Up4"
        Me.trkIn101Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn101Up4.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.trkIn101Up4, "0")
        '
        'Label84
        '
        Me.Label84.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Red
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.White
        Me.Label84.Location = New System.Drawing.Point(282, 2)
        Me.Label84.Margin = New System.Windows.Forms.Padding(0)
        Me.Label84.Name = "Label84"
        Me.TableLayoutPanel46.SetRowSpan(Me.Label84, 7)
        Me.Label84.Size = New System.Drawing.Size(141, 259)
        Me.Label84.TabIndex = 10
        Me.Label84.Text = "X"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkIn001Up4
        '
        Me.trkIn001Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Up4.LargeChange = 2
        Me.trkIn001Up4.Location = New System.Drawing.Point(709, 7)
        Me.trkIn001Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Up4.Minimum = -10
        Me.trkIn001Up4.Name = "trkIn001Up4"
        Me.trkIn001Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Up4.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.trkIn001Up4, "0")
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Khaki
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.TableLayoutPanel46.SetRowSpan(Me.Label3, 7)
        Me.Label3.Size = New System.Drawing.Size(141, 259)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Team Adjustments:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

End Class
