Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'PictureBox9
        '
        Me.PictureBox9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox9.Location = New System.Drawing.Point(290, 8)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 0
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "Bases Empty")
        '
        'PictureBox10
        '
        Me.PictureBox10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox10.Location = New System.Drawing.Point(431, 8)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 1
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, "Runner on 1st")
        '
        'PictureBox11
        '
        Me.PictureBox11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox11.Location = New System.Drawing.Point(572, 8)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 2
        Me.PictureBox11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox11, "Runner on 2nd")
        '
        'PictureBox12
        '
        Me.PictureBox12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox12.Location = New System.Drawing.Point(713, 8)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.TabIndex = 3
        Me.PictureBox12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox12, "Runner on 3rd")
        '
        'PictureBox13
        '
        Me.PictureBox13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox13.Location = New System.Drawing.Point(854, 8)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.TabIndex = 4
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "Runners on 1st and 2nd")
        '
        'PictureBox14
        '
        Me.PictureBox14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox14.Location = New System.Drawing.Point(995, 8)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.TabIndex = 5
        Me.PictureBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox14, "Runners on 1st and 3rd")
        '
        'PictureBox15
        '
        Me.PictureBox15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox15.Location = New System.Drawing.Point(1136, 8)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox15.TabIndex = 6
        Me.PictureBox15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox15, "Runners on 2nd and 3rd")
        '
        'PictureBox16
        '
        Me.PictureBox16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox16.Location = New System.Drawing.Point(1277, 8)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.TabIndex = 7
        Me.PictureBox16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox16, "Bases Loaded")
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 10
        Me.TableLayoutPanel6.SetColumnSpan(Me.TableLayoutPanel7, 10)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label41, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRUp4, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRUp23, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRUp1, 1, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRTie, 1, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRDn1, 1, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRDn23, 1, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoHRDn4, 1, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.Label50, 2, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label14, 5, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label40, 8, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label39, 9, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Up4, 3, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Up2, 3, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Up1, 3, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Tie, 3, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Dn1, 3, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Dn2, 3, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR100Dn4, 3, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Up4, 4, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Up2, 4, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Up1, 4, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Tie, 4, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Dn1, 4, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Dn2, 4, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR010Dn4, 4, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Up4, 6, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Up2, 6, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Up1, 6, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Tie, 6, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Dn1, 6, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Dn2, 6, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR110Dn4, 6, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Up4, 7, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Up2, 7, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Up1, 7, 3)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Tie, 7, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Dn1, 7, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Dn2, 7, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.trkHR101Dn4, 7, 7)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(8, 73)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 9
        Me.TableLayoutPanel6.SetRowSpan(Me.TableLayoutPanel7, 4)
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1410, 260)
        Me.TableLayoutPanel7.TabIndex = 8
        '
        'Label41
        '
        Me.Label41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Khaki
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(0, 2)
        Me.Label41.Margin = New System.Windows.Forms.Padding(0)
        Me.Label41.Name = "Label41"
        Me.TableLayoutPanel7.SetRowSpan(Me.Label41, 7)
        Me.Label41.Size = New System.Drawing.Size(141, 252)
        Me.Label41.TabIndex = 9
        Me.Label41.Text = "Team Adjustments:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoHRUp4
        '
        Me.rdoHRUp4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRUp4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRUp4.AutoSize = True
        Me.rdoHRUp4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRUp4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRUp4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRUp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRUp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRUp4.Location = New System.Drawing.Point(141, 2)
        Me.rdoHRUp4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRUp4.Name = "rdoHRUp4"
        Me.rdoHRUp4.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRUp4.TabIndex = 10
        Me.rdoHRUp4.Tag = "3"
        Me.rdoHRUp4.Text = "Up 4+"
        Me.rdoHRUp4.UseVisualStyleBackColor = True
        '
        'rdoHRUp23
        '
        Me.rdoHRUp23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRUp23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRUp23.AutoSize = True
        Me.rdoHRUp23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRUp23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRUp23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRUp23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRUp23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRUp23.Location = New System.Drawing.Point(141, 38)
        Me.rdoHRUp23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRUp23.Name = "rdoHRUp23"
        Me.rdoHRUp23.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRUp23.TabIndex = 11
        Me.rdoHRUp23.Tag = "2"
        Me.rdoHRUp23.Text = "Up 2-3"
        Me.rdoHRUp23.UseVisualStyleBackColor = True
        '
        'rdoHRUp1
        '
        Me.rdoHRUp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRUp1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRUp1.AutoSize = True
        Me.rdoHRUp1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRUp1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRUp1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRUp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRUp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRUp1.Location = New System.Drawing.Point(141, 74)
        Me.rdoHRUp1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRUp1.Name = "rdoHRUp1"
        Me.rdoHRUp1.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRUp1.TabIndex = 12
        Me.rdoHRUp1.Tag = "1"
        Me.rdoHRUp1.Text = "Up 1"
        Me.rdoHRUp1.UseVisualStyleBackColor = True
        '
        'rdoHRTie
        '
        Me.rdoHRTie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRTie.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRTie.AutoSize = True
        Me.rdoHRTie.Checked = True
        Me.rdoHRTie.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRTie.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRTie.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRTie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRTie.Location = New System.Drawing.Point(141, 110)
        Me.rdoHRTie.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRTie.Name = "rdoHRTie"
        Me.rdoHRTie.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRTie.TabIndex = 13
        Me.rdoHRTie.TabStop = True
        Me.rdoHRTie.Tag = "0"
        Me.rdoHRTie.Text = "Tie"
        Me.rdoHRTie.UseVisualStyleBackColor = True
        '
        'rdoHRDn1
        '
        Me.rdoHRDn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRDn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRDn1.AutoSize = True
        Me.rdoHRDn1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRDn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRDn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRDn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRDn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRDn1.Location = New System.Drawing.Point(141, 146)
        Me.rdoHRDn1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRDn1.Name = "rdoHRDn1"
        Me.rdoHRDn1.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRDn1.TabIndex = 14
        Me.rdoHRDn1.Tag = "4"
        Me.rdoHRDn1.Text = "Dn 1"
        Me.rdoHRDn1.UseVisualStyleBackColor = True
        '
        'rdoHRDn23
        '
        Me.rdoHRDn23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRDn23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRDn23.AutoSize = True
        Me.rdoHRDn23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRDn23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRDn23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRDn23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRDn23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRDn23.Location = New System.Drawing.Point(141, 182)
        Me.rdoHRDn23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRDn23.Name = "rdoHRDn23"
        Me.rdoHRDn23.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRDn23.TabIndex = 15
        Me.rdoHRDn23.Tag = "5"
        Me.rdoHRDn23.Text = "Dn 2-3"
        Me.rdoHRDn23.UseVisualStyleBackColor = True
        '
        'rdoHRDn4
        '
        Me.rdoHRDn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoHRDn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoHRDn4.AutoSize = True
        Me.rdoHRDn4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoHRDn4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoHRDn4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoHRDn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoHRDn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoHRDn4.Location = New System.Drawing.Point(141, 218)
        Me.rdoHRDn4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoHRDn4.Name = "rdoHRDn4"
        Me.rdoHRDn4.Size = New System.Drawing.Size(141, 36)
        Me.rdoHRDn4.TabIndex = 16
        Me.rdoHRDn4.Tag = "6"
        Me.rdoHRDn4.Text = "Dn 4+"
        Me.rdoHRDn4.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Red
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(282, 2)
        Me.Label50.Margin = New System.Windows.Forms.Padding(0)
        Me.Label50.Name = "Label50"
        Me.TableLayoutPanel7.SetRowSpan(Me.Label50, 7)
        Me.Label50.Size = New System.Drawing.Size(141, 252)
        Me.Label50.TabIndex = 17
        Me.Label50.Text = "X"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Red
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(705, 2)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.TableLayoutPanel7.SetRowSpan(Me.Label14, 7)
        Me.Label14.Size = New System.Drawing.Size(141, 252)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "X"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Red
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(1128, 2)
        Me.Label40.Margin = New System.Windows.Forms.Padding(0)
        Me.Label40.Name = "Label40"
        Me.TableLayoutPanel7.SetRowSpan(Me.Label40, 7)
        Me.Label40.Size = New System.Drawing.Size(141, 252)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "X"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Red
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(1269, 2)
        Me.Label39.Margin = New System.Windows.Forms.Padding(0)
        Me.Label39.Name = "Label39"
        Me.TableLayoutPanel7.SetRowSpan(Me.Label39, 7)
        Me.Label39.Size = New System.Drawing.Size(141, 252)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "X"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkHR100Up4
        '
        Me.trkHR100Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Up4.LargeChange = 2
        Me.trkHR100Up4.Location = New System.Drawing.Point(427, 7)
        Me.trkHR100Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Up4.Minimum = -10
        Me.trkHR100Up4.Name = "trkHR100Up4"
        Me.trkHR100Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Up4.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.trkHR100Up4, "0")
        '
        'trkHR100Up2
        '
        Me.trkHR100Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Up2.LargeChange = 2
        Me.trkHR100Up2.Location = New System.Drawing.Point(427, 43)
        Me.trkHR100Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Up2.Minimum = -10
        Me.trkHR100Up2.Name = "trkHR100Up2"
        Me.trkHR100Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Up2.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.trkHR100Up2, "0")
        '
        'trkHR100Up1
        '
        Me.trkHR100Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Up1.LargeChange = 2
        Me.trkHR100Up1.Location = New System.Drawing.Point(427, 79)
        Me.trkHR100Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Up1.Minimum = -10
        Me.trkHR100Up1.Name = "trkHR100Up1"
        Me.trkHR100Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Up1.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.trkHR100Up1, "0")
        '
        'trkHR100Tie
        '
        Me.trkHR100Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Tie.LargeChange = 2
        Me.trkHR100Tie.Location = New System.Drawing.Point(427, 115)
        Me.trkHR100Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Tie.Minimum = -10
        Me.trkHR100Tie.Name = "trkHR100Tie"
        Me.trkHR100Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Tie.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.trkHR100Tie, "0")
        '
        'trkHR100Dn1
        '
        Me.trkHR100Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Dn1.LargeChange = 2
        Me.trkHR100Dn1.Location = New System.Drawing.Point(427, 151)
        Me.trkHR100Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Dn1.Minimum = -10
        Me.trkHR100Dn1.Name = "trkHR100Dn1"
        Me.trkHR100Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Dn1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.trkHR100Dn1, "0")
        '
        'trkHR100Dn2
        '
        Me.trkHR100Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Dn2.LargeChange = 2
        Me.trkHR100Dn2.Location = New System.Drawing.Point(427, 187)
        Me.trkHR100Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Dn2.Minimum = -10
        Me.trkHR100Dn2.Name = "trkHR100Dn2"
        Me.trkHR100Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Dn2.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.trkHR100Dn2, "0")
        '
        'trkHR100Dn4
        '
        Me.trkHR100Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR100Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR100Dn4.LargeChange = 2
        Me.trkHR100Dn4.Location = New System.Drawing.Point(427, 223)
        Me.trkHR100Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR100Dn4.Minimum = -10
        Me.trkHR100Dn4.Name = "trkHR100Dn4"
        Me.trkHR100Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR100Dn4.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.trkHR100Dn4, "0")
        '
        'trkHR010Up4
        '
        Me.trkHR010Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Up4.LargeChange = 2
        Me.trkHR010Up4.Location = New System.Drawing.Point(568, 7)
        Me.trkHR010Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Up4.Minimum = -10
        Me.trkHR010Up4.Name = "trkHR010Up4"
        Me.trkHR010Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Up4.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.trkHR010Up4, "0")
        '
        'trkHR010Up2
        '
        Me.trkHR010Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Up2.LargeChange = 2
        Me.trkHR010Up2.Location = New System.Drawing.Point(568, 43)
        Me.trkHR010Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Up2.Minimum = -10
        Me.trkHR010Up2.Name = "trkHR010Up2"
        Me.trkHR010Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Up2.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.trkHR010Up2, "0")
        '
        'trkHR010Up1
        '
        Me.trkHR010Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Up1.LargeChange = 2
        Me.trkHR010Up1.Location = New System.Drawing.Point(568, 79)
        Me.trkHR010Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Up1.Minimum = -10
        Me.trkHR010Up1.Name = "trkHR010Up1"
        Me.trkHR010Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Up1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.trkHR010Up1, "0")
        '
        'trkHR010Tie
        '
        Me.trkHR010Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Tie.LargeChange = 2
        Me.trkHR010Tie.Location = New System.Drawing.Point(568, 115)
        Me.trkHR010Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Tie.Minimum = -10
        Me.trkHR010Tie.Name = "trkHR010Tie"
        Me.trkHR010Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Tie.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.trkHR010Tie, "0")
        '
        'trkHR010Dn1
        '
        Me.trkHR010Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Dn1.LargeChange = 2
        Me.trkHR010Dn1.Location = New System.Drawing.Point(568, 151)
        Me.trkHR010Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Dn1.Minimum = -10
        Me.trkHR010Dn1.Name = "trkHR010Dn1"
        Me.trkHR010Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Dn1.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.trkHR010Dn1, "0")
        '
        'trkHR010Dn2
        '
        Me.trkHR010Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Dn2.LargeChange = 2
        Me.trkHR010Dn2.Location = New System.Drawing.Point(568, 187)
        Me.trkHR010Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Dn2.Minimum = -10
        Me.trkHR010Dn2.Name = "trkHR010Dn2"
        Me.trkHR010Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Dn2.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.trkHR010Dn2, "0")
        '
        'trkHR010Dn4
        '
        Me.trkHR010Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR010Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR010Dn4.LargeChange = 2
        Me.trkHR010Dn4.Location = New System.Drawing.Point(568, 223)
        Me.trkHR010Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR010Dn4.Minimum = -10
        Me.trkHR010Dn4.Name = "trkHR010Dn4"
        Me.trkHR010Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR010Dn4.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.trkHR010Dn4, "0")
        '
        'trkHR110Up4
        '
        Me.trkHR110Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Up4.LargeChange = 2
        Me.trkHR110Up4.Location = New System.Drawing.Point(850, 7)
        Me.trkHR110Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Up4.Minimum = -10
        Me.trkHR110Up4.Name = "trkHR110Up4"
        Me.trkHR110Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Up4.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.trkHR110Up4, "0")
        '
        'trkHR110Up2
        '
        Me.trkHR110Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Up2.LargeChange = 2
        Me.trkHR110Up2.Location = New System.Drawing.Point(850, 43)
        Me.trkHR110Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Up2.Minimum = -10
        Me.trkHR110Up2.Name = "trkHR110Up2"
        Me.trkHR110Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Up2.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.trkHR110Up2, "0")
        '
        'trkHR110Up1
        '
        Me.trkHR110Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Up1.LargeChange = 2
        Me.trkHR110Up1.Location = New System.Drawing.Point(850, 79)
        Me.trkHR110Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Up1.Minimum = -10
        Me.trkHR110Up1.Name = "trkHR110Up1"
        Me.trkHR110Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Up1.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.trkHR110Up1, "0")
        '
        'trkHR110Tie
        '
        Me.trkHR110Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Tie.LargeChange = 2
        Me.trkHR110Tie.Location = New System.Drawing.Point(850, 115)
        Me.trkHR110Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Tie.Minimum = -10
        Me.trkHR110Tie.Name = "trkHR110Tie"
        Me.trkHR110Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Tie.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.trkHR110Tie, "0")
        '
        'trkHR110Dn1
        '
        Me.trkHR110Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Dn1.LargeChange = 2
        Me.trkHR110Dn1.Location = New System.Drawing.Point(850, 151)
        Me.trkHR110Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Dn1.Minimum = -10
        Me.trkHR110Dn1.Name = "trkHR110Dn1"
        Me.trkHR110Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Dn1.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.trkHR110Dn1, "0")
        '
        'trkHR110Dn2
        '
        Me.trkHR110Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Dn2.LargeChange = 2
        Me.trkHR110Dn2.Location = New System.Drawing.Point(850, 187)
        Me.trkHR110Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Dn2.Minimum = -10
        Me.trkHR110Dn2.Name = "trkHR110Dn2"
        Me.trkHR110Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Dn2.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.trkHR110Dn2, "0")
        '
        'trkHR110Dn4
        '
        Me.trkHR110Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR110Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR110Dn4.LargeChange = 2
        Me.trkHR110Dn4.Location = New System.Drawing.Point(850, 223)
        Me.trkHR110Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR110Dn4.Minimum = -10
        Me.trkHR110Dn4.Name = "trkHR110Dn4"
        Me.trkHR110Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR110Dn4.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.trkHR110Dn4, "0")
        '
        'trkHR101Up4
        '
        Me.trkHR101Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Up4.LargeChange = 2
        Me.trkHR101Up4.Location = New System.Drawing.Point(991, 7)
        Me.trkHR101Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Up4.Minimum = -10
        Me.trkHR101Up4.Name = "trkHR101Up4"
        Me.trkHR101Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Up4.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.trkHR101Up4, "0")
        '
        'trkHR101Up2
        '
        Me.trkHR101Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Up2.LargeChange = 2
        Me.trkHR101Up2.Location = New System.Drawing.Point(991, 43)
        Me.trkHR101Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Up2.Minimum = -10
        Me.trkHR101Up2.Name = "trkHR101Up2"
        Me.trkHR101Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Up2.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.trkHR101Up2, "0")
        '
        'trkHR101Up1
        '
        Me.trkHR101Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Up1.LargeChange = 2
        Me.trkHR101Up1.Location = New System.Drawing.Point(991, 79)
        Me.trkHR101Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Up1.Minimum = -10
        Me.trkHR101Up1.Name = "trkHR101Up1"
        Me.trkHR101Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Up1.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.trkHR101Up1, "0")
        '
        'trkHR101Tie
        '
        Me.trkHR101Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Tie.LargeChange = 2
        Me.trkHR101Tie.Location = New System.Drawing.Point(991, 115)
        Me.trkHR101Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Tie.Minimum = -10
        Me.trkHR101Tie.Name = "trkHR101Tie"
        Me.trkHR101Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Tie.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.trkHR101Tie, "0")
        '
        'trkHR101Dn1
        '
        Me.trkHR101Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Dn1.LargeChange = 2
        Me.trkHR101Dn1.Location = New System.Drawing.Point(991, 151)
        Me.trkHR101Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Dn1.Minimum = -10
        Me.trkHR101Dn1.Name = "trkHR101Dn1"
        Me.trkHR101Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Dn1.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.trkHR101Dn1, "0")
        '
        'trkHR101Dn2
        '
        Me.trkHR101Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Dn2.LargeChange = 2
        Me.trkHR101Dn2.Location = New System.Drawing.Point(991, 187)
        Me.trkHR101Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Dn2.Minimum = -10
        Me.trkHR101Dn2.Name = "trkHR101Dn2"
        Me.trkHR101Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Dn2.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.trkHR101Dn2, "0")
        '
        'trkHR101Dn4
        '
        Me.trkHR101Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR101Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR101Dn4.LargeChange = 2
        Me.trkHR101Dn4.Location = New System.Drawing.Point(991, 223)
        Me.trkHR101Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR101Dn4.Minimum = -10
        Me.trkHR101Dn4.Name = "trkHR101Dn4"
        Me.trkHR101Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkHR101Dn4.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.trkHR101Dn4, "0")
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label23, 2)
        Me.Label23.Location = New System.Drawing.Point(12, 463)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(274, 65)
        Me.Label23.TabIndex = 62
        Me.Label23.Text = "Hit and Run Count"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label23, "These sliders control the frequency of the hit and run by the count on the batter.")
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label25, 2)
        Me.Label25.Location = New System.Drawing.Point(12, 528)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(274, 65)
        Me.Label25.TabIndex = 63
        Me.Label25.Text = "Hit and Run with 1 Out"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label25, "This slider controls the frequency of the hit and run with 1 out.")
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.trkHR1Out, 0, 1)
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(290, 528)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 3
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel52.Size = New System.Drawing.Size(135, 59)
        Me.TableLayoutPanel52.TabIndex = 83
        '
        'trkHR2Out
        '
        Me.trkHR2Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkHR2Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR2Out.LargeChange = 2
        Me.trkHR2Out.Location = New System.Drawing.Point(4, 19)
        Me.trkHR2Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR2Out.Minimum = -10
        Me.trkHR2Out.Name = "trkHR2Out"
        Me.trkHR2Out.Size = New System.Drawing.Size(127, 22)
        Me.trkHR2Out.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHR2Out, "0")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel24)
        Me.TabPage3.Location = New System.Drawing.Point(4, 38)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Size = New System.Drawing.Size(1436, 684)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Stealing"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 12
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox17, 3, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox18, 4, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox19, 5, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox20, 6, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox21, 7, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox22, 8, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox23, 9, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.PictureBox24, 10, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel25, 1, 2)
        Me.TableLayoutPanel24.Controls.Add(Me.lblLgStealAvg, 1, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.txtLgStl100, 4, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.txtLgStl010, 5, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.txtLgStl110, 7, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.txtLgStl101, 8, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.Label54, 1, 7)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel29, 3, 7)
        Me.TableLayoutPanel24.Controls.Add(Me.Label55, 1, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel26, 3, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel28, 4, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel42, 5, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.Label56, 1, 9)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel27, 3, 9)
        Me.TableLayoutPanel24.Controls.Add(Me.Label51, 1, 10)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel54, 3, 10)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 12
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(1428, 674)
        Me.TableLayoutPanel24.TabIndex = 0
        '
        'PictureBox17
        '
        Me.PictureBox17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox17.Location = New System.Drawing.Point(290, 8)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox17.TabIndex = 1
        Me.PictureBox17.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox17, "Bases Empty")
        '
        'PictureBox18
        '
        Me.PictureBox18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox18.Location = New System.Drawing.Point(431, 8)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox18.TabIndex = 2
        Me.PictureBox18.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox18, "Runner on 1st")
        '
        'PictureBox19
        '
        Me.PictureBox19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox19.Location = New System.Drawing.Point(572, 8)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox19.TabIndex = 3
        Me.PictureBox19.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox19, "Runner on 2nd")
        '
        'PictureBox20
        '
        Me.PictureBox20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox20.Location = New System.Drawing.Point(713, 8)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox20.TabIndex = 4
        Me.PictureBox20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox20, "Runner on 3rd")
        '
        'PictureBox21
        '
        Me.PictureBox21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox21.Location = New System.Drawing.Point(854, 8)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox21.TabIndex = 5
        Me.PictureBox21.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox21, "Runners on 1st and 2nd")
        '
        'PictureBox22
        '
        Me.PictureBox22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox22.Location = New System.Drawing.Point(995, 8)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox22.TabIndex = 6
        Me.PictureBox22.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox22, "Runners on 1st and 3rd")
        '
        'PictureBox23
        '
        Me.PictureBox23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox23.Location = New System.Drawing.Point(1136, 8)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox23.TabIndex = 7
        Me.PictureBox23.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox23, "Runners on 2nd and 3rd")
        '
        'PictureBox24
        '
        Me.PictureBox24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox24.Location = New System.Drawing.Point(1277, 8)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox24.TabIndex = 8
        Me.PictureBox24.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox24, "Bases Loaded")
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.ColumnCount = 10
        Me.TableLayoutPanel24.SetColumnSpan(Me.TableLayoutPanel25, 10)
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.Label42, 0, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlUp4, 1, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlUp23, 1, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlUp1, 1, 3)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlTie, 1, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlDn1, 1, 5)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlDn23, 1, 6)
        Me.TableLayoutPanel25.Controls.Add(Me.rdoStlDn4, 1, 7)
        Me.TableLayoutPanel25.Controls.Add(Me.Label45, 2, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.Label43, 5, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.Label52, 8, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.Label53, 9, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Up4, 3, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Up2, 3, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Up1, 3, 3)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Tie, 3, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Dn1, 3, 5)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Dn2, 3, 6)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl100Dn4, 3, 7)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Up4, 4, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Up2, 4, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Up1, 4, 3)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Tie, 4, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Dn1, 4, 5)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Dn2, 4, 6)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl010Dn4, 4, 7)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Up4, 6, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Up2, 6, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Up1, 6, 3)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Tie, 6, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Dn1, 6, 5)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Dn2, 6, 6)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl110Dn4, 6, 7)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Up4, 7, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Up2, 7, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Up1, 7, 3)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Tie, 7, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Dn1, 7, 5)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Dn2, 7, 6)
        Me.TableLayoutPanel25.Controls.Add(Me.trkStl101Dn4, 7, 7)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(8, 73)
        Me.TableLayoutPanel25.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 9
        Me.TableLayoutPanel24.SetRowSpan(Me.TableLayoutPanel25, 4)
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(1410, 260)
        Me.TableLayoutPanel25.TabIndex = 9
        '
        'Label42
        '
        Me.Label42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Khaki
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(0, 2)
        Me.Label42.Margin = New System.Windows.Forms.Padding(0)
        Me.Label42.Name = "Label42"
        Me.TableLayoutPanel25.SetRowSpan(Me.Label42, 7)
        Me.Label42.Size = New System.Drawing.Size(141, 252)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "Team Adjustments:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoStlUp4
        '
        Me.rdoStlUp4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlUp4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlUp4.AutoSize = True
        Me.rdoStlUp4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlUp4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlUp4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlUp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlUp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlUp4.Location = New System.Drawing.Point(141, 2)
        Me.rdoStlUp4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlUp4.Name = "rdoStlUp4"
        Me.rdoStlUp4.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlUp4.TabIndex = 11
        Me.rdoStlUp4.Tag = "3"
        Me.rdoStlUp4.Text = "Up 4+"
        Me.rdoStlUp4.UseVisualStyleBackColor = True
        '
        'rdoStlUp23
        '
        Me.rdoStlUp23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlUp23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlUp23.AutoSize = True
        Me.rdoStlUp23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlUp23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlUp23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlUp23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlUp23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlUp23.Location = New System.Drawing.Point(141, 38)
        Me.rdoStlUp23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlUp23.Name = "rdoStlUp23"
        Me.rdoStlUp23.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlUp23.TabIndex = 12
        Me.rdoStlUp23.Tag = "2"
        Me.rdoStlUp23.Text = "Up 2-3"
        Me.rdoStlUp23.UseVisualStyleBackColor = True
        '
        'rdoStlUp1
        '
        Me.rdoStlUp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlUp1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlUp1.AutoSize = True
        Me.rdoStlUp1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlUp1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlUp1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlUp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlUp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlUp1.Location = New System.Drawing.Point(141, 74)
        Me.rdoStlUp1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlUp1.Name = "rdoStlUp1"
        Me.rdoStlUp1.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlUp1.TabIndex = 13
        Me.rdoStlUp1.Tag = "1"
        Me.rdoStlUp1.Text = "Up 1"
        Me.rdoStlUp1.UseVisualStyleBackColor = True
        '
        'rdoStlTie
        '
        Me.rdoStlTie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlTie.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlTie.AutoSize = True
        Me.rdoStlTie.Checked = True
        Me.rdoStlTie.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlTie.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlTie.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlTie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlTie.Location = New System.Drawing.Point(141, 110)
        Me.rdoStlTie.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlTie.Name = "rdoStlTie"
        Me.rdoStlTie.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlTie.TabIndex = 14
        Me.rdoStlTie.TabStop = True
        Me.rdoStlTie.Tag = "0"
        Me.rdoStlTie.Text = "Tie"
        Me.rdoStlTie.UseVisualStyleBackColor = True
        '
        'rdoStlDn1
        '
        Me.rdoStlDn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlDn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlDn1.AutoSize = True
        Me.rdoStlDn1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlDn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlDn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlDn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlDn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlDn1.Location = New System.Drawing.Point(141, 146)
        Me.rdoStlDn1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlDn1.Name = "rdoStlDn1"
        Me.rdoStlDn1.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlDn1.TabIndex = 15
        Me.rdoStlDn1.Tag = "4"
        Me.rdoStlDn1.Text = "Dn 1"
        Me.rdoStlDn1.UseVisualStyleBackColor = True
        '
        'rdoStlDn23
        '
        Me.rdoStlDn23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlDn23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlDn23.AutoSize = True
        Me.rdoStlDn23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlDn23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlDn23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlDn23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlDn23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlDn23.Location = New System.Drawing.Point(141, 182)
        Me.rdoStlDn23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlDn23.Name = "rdoStlDn23"
        Me.rdoStlDn23.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlDn23.TabIndex = 16
        Me.rdoStlDn23.Tag = "5"
        Me.rdoStlDn23.Text = "Dn 2-3"
        Me.rdoStlDn23.UseVisualStyleBackColor = True
        '
        'rdoStlDn4
        '
        Me.rdoStlDn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoStlDn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoStlDn4.AutoSize = True
        Me.rdoStlDn4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoStlDn4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoStlDn4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoStlDn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoStlDn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoStlDn4.Location = New System.Drawing.Point(141, 218)
        Me.rdoStlDn4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoStlDn4.Name = "rdoStlDn4"
        Me.rdoStlDn4.Size = New System.Drawing.Size(141, 36)
        Me.rdoStlDn4.TabIndex = 17
        Me.rdoStlDn4.Tag = "6"
        Me.rdoStlDn4.Text = "Dn 4+"
        Me.rdoStlDn4.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Red
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(282, 2)
        Me.Label45.Margin = New System.Windows.Forms.Padding(0)
        Me.Label45.Name = "Label45"
        Me.TableLayoutPanel25.SetRowSpan(Me.Label45, 7)
        Me.Label45.Size = New System.Drawing.Size(141, 252)
        Me.Label45.TabIndex = 18
        Me.Label45.Text = "X"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Red
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(705, 2)
        Me.Label43.Margin = New System.Windows.Forms.Padding(0)
        Me.Label43.Name = "Label43"
        Me.TableLayoutPanel25.SetRowSpan(Me.Label43, 7)
        Me.Label43.Size = New System.Drawing.Size(141, 252)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "X"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Red
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(1128, 2)
        Me.Label52.Margin = New System.Windows.Forms.Padding(0)
        Me.Label52.Name = "Label52"
        Me.TableLayoutPanel25.SetRowSpan(Me.Label52, 7)
        Me.Label52.Size = New System.Drawing.Size(141, 252)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "X"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Red
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(1269, 2)
        Me.Label53.Margin = New System.Windows.Forms.Padding(0)
        Me.Label53.Name = "Label53"
        Me.TableLayoutPanel25.SetRowSpan(Me.Label53, 7)
        Me.Label53.Size = New System.Drawing.Size(141, 252)
        Me.Label53.TabIndex = 21
        Me.Label53.Text = "X"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkStl100Up4
        '
        Me.trkStl100Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Up4.LargeChange = 2
        Me.trkStl100Up4.Location = New System.Drawing.Point(427, 7)
        Me.trkStl100Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Up4.Minimum = -10
        Me.trkStl100Up4.Name = "trkStl100Up4"
        Me.trkStl100Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Up4.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.trkStl100Up4, "0")
        '
        'trkStl100Up2
        '
        Me.trkStl100Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Up2.LargeChange = 2
        Me.trkStl100Up2.Location = New System.Drawing.Point(427, 43)
        Me.trkStl100Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Up2.Minimum = -10
        Me.trkStl100Up2.Name = "trkStl100Up2"
        Me.trkStl100Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Up2.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.trkStl100Up2, "0")
        '
        'trkStl100Up1
        '
        Me.trkStl100Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Up1.LargeChange = 2
        Me.trkStl100Up1.Location = New System.Drawing.Point(427, 79)
        Me.trkStl100Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Up1.Minimum = -10
        Me.trkStl100Up1.Name = "trkStl100Up1"
        Me.trkStl100Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Up1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.trkStl100Up1, "0")
        '
        'trkStl100Tie
        '
        Me.trkStl100Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Tie.LargeChange = 2
        Me.trkStl100Tie.Location = New System.Drawing.Point(427, 115)
        Me.trkStl100Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Tie.Minimum = -10
        Me.trkStl100Tie.Name = "trkStl100Tie"
        Me.trkStl100Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Tie.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.trkStl100Tie, "0")
        '
        'trkStl100Dn1
        '
        Me.trkStl100Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Dn1.LargeChange = 2
        Me.trkStl100Dn1.Location = New System.Drawing.Point(427, 151)
        Me.trkStl100Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Dn1.Minimum = -10
        Me.trkStl100Dn1.Name = "trkStl100Dn1"
        Me.trkStl100Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Dn1.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.trkStl100Dn1, "0")
        '
        'trkStl100Dn2
        '
        Me.trkStl100Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Dn2.LargeChange = 2
        Me.trkStl100Dn2.Location = New System.Drawing.Point(427, 187)
        Me.trkStl100Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Dn2.Minimum = -10
        Me.trkStl100Dn2.Name = "trkStl100Dn2"
        Me.trkStl100Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Dn2.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.trkStl100Dn2, "0")
        '
        'trkStl100Dn4
        '
        Me.trkStl100Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl100Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl100Dn4.LargeChange = 2
        Me.trkStl100Dn4.Location = New System.Drawing.Point(427, 223)
        Me.trkStl100Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl100Dn4.Minimum = -10
        Me.trkStl100Dn4.Name = "trkStl100Dn4"
        Me.trkStl100Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl100Dn4.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.trkStl100Dn4, "0")
        '
        'trkStl010Up4
        '
        Me.trkStl010Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Up4.LargeChange = 2
        Me.trkStl010Up4.Location = New System.Drawing.Point(568, 7)
        Me.trkStl010Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Up4.Minimum = -10
        Me.trkStl010Up4.Name = "trkStl010Up4"
        Me.trkStl010Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Up4.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.trkStl010Up4, "0")
        '
        'trkStl010Up2
        '
        Me.trkStl010Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Up2.LargeChange = 2
        Me.trkStl010Up2.Location = New System.Drawing.Point(568, 43)
        Me.trkStl010Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Up2.Minimum = -10
        Me.trkStl010Up2.Name = "trkStl010Up2"
        Me.trkStl010Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Up2.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.trkStl010Up2, "0")
        '
        'trkStl010Up1
        '
        Me.trkStl010Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Up1.LargeChange = 2
        Me.trkStl010Up1.Location = New System.Drawing.Point(568, 79)
        Me.trkStl010Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Up1.Minimum = -10
        Me.trkStl010Up1.Name = "trkStl010Up1"
        Me.trkStl010Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Up1.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.trkStl010Up1, "0")
        '
        'trkStl010Tie
        '
        Me.trkStl010Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Tie.LargeChange = 2
        Me.trkStl010Tie.Location = New System.Drawing.Point(568, 115)
        Me.trkStl010Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Tie.Minimum = -10
        Me.trkStl010Tie.Name = "trkStl010Tie"
        Me.trkStl010Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Tie.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.trkStl010Tie, "0")
        '
        'trkStl010Dn1
        '
        Me.trkStl010Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Dn1.LargeChange = 2
        Me.trkStl010Dn1.Location = New System.Drawing.Point(568, 151)
        Me.trkStl010Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Dn1.Minimum = -10
        Me.trkStl010Dn1.Name = "trkStl010Dn1"
        Me.trkStl010Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Dn1.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.trkStl010Dn1, "0")
        '
        'trkStl010Dn2
        '
        Me.trkStl010Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Dn2.LargeChange = 2
        Me.trkStl010Dn2.Location = New System.Drawing.Point(568, 187)
        Me.trkStl010Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Dn2.Minimum = -10
        Me.trkStl010Dn2.Name = "trkStl010Dn2"
        Me.trkStl010Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Dn2.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.trkStl010Dn2, "0")
        '
        'trkStl010Dn4
        '
        Me.trkStl010Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl010Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl010Dn4.LargeChange = 2
        Me.trkStl010Dn4.Location = New System.Drawing.Point(568, 223)
        Me.trkStl010Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl010Dn4.Minimum = -10
        Me.trkStl010Dn4.Name = "trkStl010Dn4"
        Me.trkStl010Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl010Dn4.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.trkStl010Dn4, "0")
        '
        'trkStl110Up4
        '
        Me.trkStl110Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Up4.LargeChange = 2
        Me.trkStl110Up4.Location = New System.Drawing.Point(850, 7)
        Me.trkStl110Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Up4.Minimum = -10
        Me.trkStl110Up4.Name = "trkStl110Up4"
        Me.trkStl110Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Up4.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.trkStl110Up4, "0")
        '
        'trkStl110Up2
        '
        Me.trkStl110Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Up2.LargeChange = 2
        Me.trkStl110Up2.Location = New System.Drawing.Point(850, 43)
        Me.trkStl110Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Up2.Minimum = -10
        Me.trkStl110Up2.Name = "trkStl110Up2"
        Me.trkStl110Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Up2.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.trkStl110Up2, "0")
        '
        'trkStl110Up1
        '
        Me.trkStl110Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Up1.LargeChange = 2
        Me.trkStl110Up1.Location = New System.Drawing.Point(850, 79)
        Me.trkStl110Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Up1.Minimum = -10
        Me.trkStl110Up1.Name = "trkStl110Up1"
        Me.trkStl110Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Up1.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.trkStl110Up1, "0")
        '
        'trkStl110Tie
        '
        Me.trkStl110Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Tie.LargeChange = 2
        Me.trkStl110Tie.Location = New System.Drawing.Point(850, 115)
        Me.trkStl110Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Tie.Minimum = -10
        Me.trkStl110Tie.Name = "trkStl110Tie"
        Me.trkStl110Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Tie.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.trkStl110Tie, "0")
        '
        'trkStl110Dn1
        '
        Me.trkStl110Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Dn1.LargeChange = 2
        Me.trkStl110Dn1.Location = New System.Drawing.Point(850, 151)
        Me.trkStl110Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Dn1.Minimum = -10
        Me.trkStl110Dn1.Name = "trkStl110Dn1"
        Me.trkStl110Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Dn1.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.trkStl110Dn1, "0")
        '
        'trkStl110Dn2
        '
        Me.trkStl110Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Dn2.LargeChange = 2
        Me.trkStl110Dn2.Location = New System.Drawing.Point(850, 187)
        Me.trkStl110Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Dn2.Minimum = -10
        Me.trkStl110Dn2.Name = "trkStl110Dn2"
        Me.trkStl110Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Dn2.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.trkStl110Dn2, "0")
        '
        'trkStl110Dn4
        '
        Me.trkStl110Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl110Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl110Dn4.LargeChange = 2
        Me.trkStl110Dn4.Location = New System.Drawing.Point(850, 223)
        Me.trkStl110Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl110Dn4.Minimum = -10
        Me.trkStl110Dn4.Name = "trkStl110Dn4"
        Me.trkStl110Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl110Dn4.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.trkStl110Dn4, "0")
        '
        'trkStl101Up4
        '
        Me.trkStl101Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Up4.LargeChange = 2
        Me.trkStl101Up4.Location = New System.Drawing.Point(991, 7)
        Me.trkStl101Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Up4.Minimum = -10
        Me.trkStl101Up4.Name = "trkStl101Up4"
        Me.trkStl101Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Up4.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.trkStl101Up4, "0")
        '
        'trkStl101Up2
        '
        Me.trkStl101Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Up2.LargeChange = 2
        Me.trkStl101Up2.Location = New System.Drawing.Point(991, 43)
        Me.trkStl101Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Up2.Minimum = -10
        Me.trkStl101Up2.Name = "trkStl101Up2"
        Me.trkStl101Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Up2.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.trkStl101Up2, "0")
        '
        'trkStl101Up1
        '
        Me.trkStl101Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Up1.LargeChange = 2
        Me.trkStl101Up1.Location = New System.Drawing.Point(991, 79)
        Me.trkStl101Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Up1.Minimum = -10
        Me.trkStl101Up1.Name = "trkStl101Up1"
        Me.trkStl101Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Up1.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.trkStl101Up1, "0")
        '
        'trkStl101Tie
        '
        Me.trkStl101Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Tie.LargeChange = 2
        Me.trkStl101Tie.Location = New System.Drawing.Point(991, 115)
        Me.trkStl101Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Tie.Minimum = -10
        Me.trkStl101Tie.Name = "trkStl101Tie"
        Me.trkStl101Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Tie.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.trkStl101Tie, "0")
        '
        'trkStl101Dn1
        '
        Me.trkStl101Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Dn1.LargeChange = 2
        Me.trkStl101Dn1.Location = New System.Drawing.Point(991, 151)
        Me.trkStl101Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Dn1.Minimum = -10
        Me.trkStl101Dn1.Name = "trkStl101Dn1"
        Me.trkStl101Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Dn1.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.trkStl101Dn1, "0")
        '
        'trkStl101Dn2
        '
        Me.trkStl101Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Dn2.LargeChange = 2
        Me.trkStl101Dn2.Location = New System.Drawing.Point(991, 187)
        Me.trkStl101Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Dn2.Minimum = -10
        Me.trkStl101Dn2.Name = "trkStl101Dn2"
        Me.trkStl101Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Dn2.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.trkStl101Dn2, "0")
        '
        'trkStl101Dn4
        '
        Me.trkStl101Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl101Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl101Dn4.LargeChange = 2
        Me.trkStl101Dn4.Location = New System.Drawing.Point(991, 223)
        Me.trkStl101Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl101Dn4.Minimum = -10
        Me.trkStl101Dn4.Name = "trkStl101Dn4"
        Me.trkStl101Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkStl101Dn4.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.trkStl101Dn4, "0")
        '
        'lblLgStealAvg
        '
        Me.lblLgStealAvg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLgStealAvg.AutoSize = True
        Me.lblLgStealAvg.BackColor = System.Drawing.Color.Gold
        Me.TableLayoutPanel24.SetColumnSpan(Me.lblLgStealAvg, 2)
        Me.lblLgStealAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLgStealAvg.ForeColor = System.Drawing.Color.Black
        Me.lblLgStealAvg.Location = New System.Drawing.Point(8, 333)
        Me.lblLgStealAvg.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLgStealAvg.Name = "lblLgStealAvg"
        Me.lblLgStealAvg.Size = New System.Drawing.Size(282, 65)
        Me.lblLgStealAvg.TabIndex = 77
        Me.lblLgStealAvg.Text = "League Avg/1000:"
        Me.lblLgStealAvg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLgStl100
        '
        Me.txtLgStl100.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgStl100.Location = New System.Drawing.Point(434, 337)
        Me.txtLgStl100.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgStl100.Name = "txtLgStl100"
        Me.txtLgStl100.Size = New System.Drawing.Size(135, 35)
        Me.txtLgStl100.TabIndex = 78
        Me.txtLgStl100.Text = "0"
        Me.txtLgStl100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgStl010
        '
        Me.txtLgStl010.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgStl010.Location = New System.Drawing.Point(575, 337)
        Me.txtLgStl010.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgStl010.Name = "txtLgStl010"
        Me.txtLgStl010.Size = New System.Drawing.Size(135, 35)
        Me.txtLgStl010.TabIndex = 79
        Me.txtLgStl010.Text = "0"
        Me.txtLgStl010.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgStl110
        '
        Me.txtLgStl110.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgStl110.Location = New System.Drawing.Point(857, 337)
        Me.txtLgStl110.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgStl110.Name = "txtLgStl110"
        Me.txtLgStl110.Size = New System.Drawing.Size(135, 35)
        Me.txtLgStl110.TabIndex = 80
        Me.txtLgStl110.Text = "0"
        Me.txtLgStl110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgStl101
        '
        Me.txtLgStl101.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgStl101.Location = New System.Drawing.Point(998, 337)
        Me.txtLgStl101.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgStl101.Name = "txtLgStl101"
        Me.txtLgStl101.Size = New System.Drawing.Size(135, 35)
        Me.txtLgStl101.TabIndex = 81
        Me.txtLgStl101.Text = "0"
        Me.txtLgStl101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.TableLayoutPanel24.SetColumnSpan(Me.Label54, 2)
        Me.Label54.Location = New System.Drawing.Point(12, 398)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(274, 65)
        Me.Label54.TabIndex = 82
        Me.Label54.Text = "Steal Count"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label54, "These sliders control the frequency of steal attempts by the count on the batter.")
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 13
        Me.TableLayoutPanel24.SetColumnSpan(Me.TableLayoutPanel29, 8)
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel30, 11, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel31, 10, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel32, 9, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel33, 8, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel34, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel35, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel36, 2, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel37, 3, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel38, 4, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel39, 5, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel40, 6, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.TableLayoutPanel41, 7, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(290, 398)
        Me.TableLayoutPanel29.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(1128, 65)
        Me.TableLayoutPanel29.TabIndex = 83
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel30.ColumnCount = 1
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.trkStlCnt32, 0, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.Label58, 0, 0)
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(990, 0)
        Me.TableLayoutPanel30.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 2
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel30.TabIndex = 79
        '
        'trkStlCnt32
        '
        Me.trkStlCnt32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt32.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt32.LargeChange = 2
        Me.trkStlCnt32.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt32.Minimum = -10
        Me.trkStlCnt32.Name = "trkStlCnt32"
        Me.trkStlCnt32.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt32.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt32, "0")
        '
        'Label58
        '
        Me.Label58.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(4, 0)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(82, 32)
        Me.Label58.TabIndex = 61
        Me.Label58.Text = "3-2"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel31.ColumnCount = 1
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.trkStlCnt31, 0, 1)
        Me.TableLayoutPanel31.Controls.Add(Me.Label59, 0, 0)
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(900, 0)
        Me.TableLayoutPanel31.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 2
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel31.TabIndex = 79
        '
        'trkStlCnt31
        '
        Me.trkStlCnt31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt31.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt31.LargeChange = 2
        Me.trkStlCnt31.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt31.Minimum = -10
        Me.trkStlCnt31.Name = "trkStlCnt31"
        Me.trkStlCnt31.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt31.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt31, "0")
        '
        'Label59
        '
        Me.Label59.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(4, 0)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(82, 32)
        Me.Label59.TabIndex = 61
        Me.Label59.Text = "3-1"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel32.ColumnCount = 1
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.trkStlCnt30, 0, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.Label60, 0, 0)
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(810, 0)
        Me.TableLayoutPanel32.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 2
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel32.TabIndex = 79
        '
        'trkStlCnt30
        '
        Me.trkStlCnt30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt30.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt30.LargeChange = 2
        Me.trkStlCnt30.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt30.Minimum = -10
        Me.trkStlCnt30.Name = "trkStlCnt30"
        Me.trkStlCnt30.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt30.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt30, "0")
        '
        'Label60
        '
        Me.Label60.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(4, 0)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(82, 32)
        Me.Label60.TabIndex = 61
        Me.Label60.Text = "3-0"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel33.ColumnCount = 1
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33.Controls.Add(Me.trkStlCnt22, 0, 1)
        Me.TableLayoutPanel33.Controls.Add(Me.Label61, 0, 0)
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(720, 0)
        Me.TableLayoutPanel33.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.RowCount = 2
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel33.TabIndex = 79
        '
        'trkStlCnt22
        '
        Me.trkStlCnt22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt22.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt22.LargeChange = 2
        Me.trkStlCnt22.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt22.Minimum = -10
        Me.trkStlCnt22.Name = "trkStlCnt22"
        Me.trkStlCnt22.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt22.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt22, "0")
        '
        'Label61
        '
        Me.Label61.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(4, 0)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(82, 32)
        Me.Label61.TabIndex = 61
        Me.Label61.Text = "2-2"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel34.ColumnCount = 1
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.trkStlCnt00, 0, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.Label62, 0, 0)
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel34.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 2
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel34.TabIndex = 79
        '
        'trkStlCnt00
        '
        Me.trkStlCnt00.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt00.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt00.LargeChange = 2
        Me.trkStlCnt00.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt00.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt00.Minimum = -10
        Me.trkStlCnt00.Name = "trkStlCnt00"
        Me.trkStlCnt00.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt00.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt00, "0")
        '
        'Label62
        '
        Me.Label62.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(4, 0)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(82, 32)
        Me.Label62.TabIndex = 61
        Me.Label62.Text = "0-0"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel35
        '
        Me.TableLayoutPanel35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel35.ColumnCount = 1
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.Controls.Add(Me.trkStlCnt01, 0, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.Label63, 0, 0)
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(90, 0)
        Me.TableLayoutPanel35.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.RowCount = 2
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel35.TabIndex = 79
        '
        'trkStlCnt01
        '
        Me.trkStlCnt01.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt01.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt01.LargeChange = 2
        Me.trkStlCnt01.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt01.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt01.Minimum = -10
        Me.trkStlCnt01.Name = "trkStlCnt01"
        Me.trkStlCnt01.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt01.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt01, "0")
        '
        'Label63
        '
        Me.Label63.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(4, 0)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(82, 32)
        Me.Label63.TabIndex = 61
        Me.Label63.Text = "0-1"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel36.ColumnCount = 1
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.Controls.Add(Me.trkStlCnt02, 0, 1)
        Me.TableLayoutPanel36.Controls.Add(Me.Label64, 0, 0)
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(180, 0)
        Me.TableLayoutPanel36.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 2
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel36.TabIndex = 79
        '
        'trkStlCnt02
        '
        Me.trkStlCnt02.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt02.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt02.LargeChange = 2
        Me.trkStlCnt02.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt02.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt02.Minimum = -10
        Me.trkStlCnt02.Name = "trkStlCnt02"
        Me.trkStlCnt02.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt02.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt02, "0")
        '
        'Label64
        '
        Me.Label64.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(4, 0)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(82, 32)
        Me.Label64.TabIndex = 61
        Me.Label64.Text = "0-2"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel37.ColumnCount = 1
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.trkStlCnt10, 0, 1)
        Me.TableLayoutPanel37.Controls.Add(Me.Label65, 0, 0)
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(270, 0)
        Me.TableLayoutPanel37.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 2
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel37.TabIndex = 79
        '
        'trkStlCnt10
        '
        Me.trkStlCnt10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt10.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt10.LargeChange = 2
        Me.trkStlCnt10.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt10.Minimum = -10
        Me.trkStlCnt10.Name = "trkStlCnt10"
        Me.trkStlCnt10.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt10.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt10, "0")
        '
        'Label65
        '
        Me.Label65.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(4, 0)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(82, 32)
        Me.Label65.TabIndex = 61
        Me.Label65.Text = "1-0"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel38.ColumnCount = 1
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.Controls.Add(Me.trkStlCnt11, 0, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.Label66, 0, 0)
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(360, 0)
        Me.TableLayoutPanel38.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.RowCount = 2
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel38.TabIndex = 79
        '
        'trkStlCnt11
        '
        Me.trkStlCnt11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt11.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt11.LargeChange = 2
        Me.trkStlCnt11.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt11.Minimum = -10
        Me.trkStlCnt11.Name = "trkStlCnt11"
        Me.trkStlCnt11.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt11.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt11, "0")
        '
        'Label66
        '
        Me.Label66.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(4, 0)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(82, 32)
        Me.Label66.TabIndex = 61
        Me.Label66.Text = "1-1"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel39
        '
        Me.TableLayoutPanel39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel39.ColumnCount = 1
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.Controls.Add(Me.trkStlCnt12, 0, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.Label67, 0, 0)
        Me.TableLayoutPanel39.Location = New System.Drawing.Point(450, 0)
        Me.TableLayoutPanel39.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel39.Name = "TableLayoutPanel39"
        Me.TableLayoutPanel39.RowCount = 2
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel39.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel39.TabIndex = 79
        '
        'trkStlCnt12
        '
        Me.trkStlCnt12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt12.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt12.LargeChange = 2
        Me.trkStlCnt12.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt12.Minimum = -10
        Me.trkStlCnt12.Name = "trkStlCnt12"
        Me.trkStlCnt12.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt12.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt12, "0")
        '
        'Label67
        '
        Me.Label67.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(4, 0)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(82, 32)
        Me.Label67.TabIndex = 61
        Me.Label67.Text = "1-2"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel40
        '
        Me.TableLayoutPanel40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel40.ColumnCount = 1
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel40.Controls.Add(Me.trkStlCnt20, 0, 1)
        Me.TableLayoutPanel40.Controls.Add(Me.Label68, 0, 0)
        Me.TableLayoutPanel40.Location = New System.Drawing.Point(540, 0)
        Me.TableLayoutPanel40.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel40.Name = "TableLayoutPanel40"
        Me.TableLayoutPanel40.RowCount = 2
        Me.TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel40.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel40.TabIndex = 79
        '
        'trkStlCnt20
        '
        Me.trkStlCnt20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt20.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt20.LargeChange = 2
        Me.trkStlCnt20.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt20.Minimum = -10
        Me.trkStlCnt20.Name = "trkStlCnt20"
        Me.trkStlCnt20.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt20.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt20, "0")
        '
        'Label68
        '
        Me.Label68.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(4, 0)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(82, 32)
        Me.Label68.TabIndex = 61
        Me.Label68.Text = "2-0"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel41
        '
        Me.TableLayoutPanel41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel41.ColumnCount = 1
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel41.Controls.Add(Me.trkStlCnt21, 0, 1)
        Me.TableLayoutPanel41.Controls.Add(Me.Label69, 0, 0)
        Me.TableLayoutPanel41.Location = New System.Drawing.Point(630, 0)
        Me.TableLayoutPanel41.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel41.Name = "TableLayoutPanel41"
        Me.TableLayoutPanel41.RowCount = 2
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel41.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel41.TabIndex = 79
        '
        'trkStlCnt21
        '
        Me.trkStlCnt21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlCnt21.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStlCnt21.LargeChange = 2
        Me.trkStlCnt21.Location = New System.Drawing.Point(4, 37)
        Me.trkStlCnt21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlCnt21.Minimum = -10
        Me.trkStlCnt21.Name = "trkStlCnt21"
        Me.trkStlCnt21.Size = New System.Drawing.Size(82, 23)
        Me.trkStlCnt21.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlCnt21, "0")
        '
        'Label69
        '
        Me.Label69.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(4, 0)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(82, 32)
        Me.Label69.TabIndex = 61
        Me.Label69.Text = "2-1"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label55
        '
        Me.Label55.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = True
        Me.TableLayoutPanel24.SetColumnSpan(Me.Label55, 2)
        Me.Label55.Location = New System.Drawing.Point(12, 463)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(274, 65)
        Me.Label55.TabIndex = 84
        Me.Label55.Text = "Steal with Outs"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label55, "These sliders control the frequency of steal attempts with 0, 1 and 2 outs.")
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel26.ColumnCount = 1
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.trkStl0Out, 0, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.Label57, 0, 0)
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(290, 463)
        Me.TableLayoutPanel26.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 2
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel26.TabIndex = 85
        '
        'trkStl0Out
        '
        Me.trkStl0Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl0Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl0Out.LargeChange = 2
        Me.trkStl0Out.Location = New System.Drawing.Point(4, 37)
        Me.trkStl0Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl0Out.Minimum = -10
        Me.trkStl0Out.Name = "trkStl0Out"
        Me.trkStl0Out.Size = New System.Drawing.Size(133, 23)
        Me.trkStl0Out.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStl0Out, "0")
        '
        'Label57
        '
        Me.Label57.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(4, 0)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(133, 32)
        Me.Label57.TabIndex = 61
        Me.Label57.Text = "0 Out"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel28.ColumnCount = 1
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.trkStl1Out, 0, 1)
        Me.TableLayoutPanel28.Controls.Add(Me.Label70, 0, 0)
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(431, 463)
        Me.TableLayoutPanel28.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 2
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel28.TabIndex = 86
        '
        'trkStl1Out
        '
        Me.trkStl1Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl1Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl1Out.LargeChange = 2
        Me.trkStl1Out.Location = New System.Drawing.Point(4, 37)
        Me.trkStl1Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl1Out.Minimum = -10
        Me.trkStl1Out.Name = "trkStl1Out"
        Me.trkStl1Out.Size = New System.Drawing.Size(133, 23)
        Me.trkStl1Out.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStl1Out, "0")
        '
        'Label70
        '
        Me.Label70.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(4, 0)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(133, 32)
        Me.Label70.TabIndex = 61
        Me.Label70.Text = "1 Out"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel42
        '
        Me.TableLayoutPanel42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel42.ColumnCount = 1
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel42.Controls.Add(Me.trkStl2Out, 0, 1)
        Me.TableLayoutPanel42.Controls.Add(Me.Label71, 0, 0)
        Me.TableLayoutPanel42.Location = New System.Drawing.Point(572, 463)
        Me.TableLayoutPanel42.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel42.Name = "TableLayoutPanel42"
        Me.TableLayoutPanel42.RowCount = 2
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel42.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel42.TabIndex = 87
        '
        'trkStl2Out
        '
        Me.trkStl2Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStl2Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkStl2Out.LargeChange = 2
        Me.trkStl2Out.Location = New System.Drawing.Point(4, 37)
        Me.trkStl2Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStl2Out.Minimum = -10
        Me.trkStl2Out.Name = "trkStl2Out"
        Me.trkStl2Out.Size = New System.Drawing.Size(133, 23)
        Me.trkStl2Out.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStl2Out, "0")
        '
        'Label71
        '
        Me.Label71.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(4, 0)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(133, 32)
        Me.Label71.TabIndex = 61
        Me.Label71.Text = "2 Out"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label56
        '
        Me.Label56.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.TableLayoutPanel24.SetColumnSpan(Me.Label56, 2)
        Me.Label56.Location = New System.Drawing.Point(12, 528)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(274, 65)
        Me.Label56.TabIndex = 88
        Me.Label56.Text = "Steal Proficiency"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label56, "This slider controls whether a steal is attempted with a poor base stealer on base.")
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel27.ColumnCount = 1
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.trkStlProficiency, 0, 1)
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(290, 528)
        Me.TableLayoutPanel27.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 3
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel27.TabIndex = 89
        '
        'trkStlProficiency
        '
        Me.trkStlProficiency.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkStlProficiency.BackColor = System.Drawing.Color.Indigo
        Me.trkStlProficiency.LargeChange = 2
        Me.trkStlProficiency.Location = New System.Drawing.Point(4, 21)
        Me.trkStlProficiency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkStlProficiency.Maximum = 20
        Me.trkStlProficiency.Name = "trkStlProficiency"
        Me.trkStlProficiency.Size = New System.Drawing.Size(133, 22)
        Me.trkStlProficiency.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkStlProficiency, "0")
        '
        'Label51
        '
        Me.Label51.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.TableLayoutPanel24.SetColumnSpan(Me.Label51, 2)
        Me.Label51.Location = New System.Drawing.Point(12, 593)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(274, 65)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "Steal Regulator"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel54
        '
        Me.TableLayoutPanel54.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel54.ColumnCount = 2
        Me.TableLayoutPanel24.SetColumnSpan(Me.TableLayoutPanel54, 2)
        Me.TableLayoutPanel54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel54.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel54.Controls.Add(Me.numSBRegulator, 0, 0)
        Me.TableLayoutPanel54.Controls.Add(Me.Label18, 1, 0)
        Me.TableLayoutPanel54.Location = New System.Drawing.Point(290, 593)
        Me.TableLayoutPanel54.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel54.Name = "TableLayoutPanel54"
        Me.TableLayoutPanel54.RowCount = 1
        Me.TableLayoutPanel54.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel54.Size = New System.Drawing.Size(282, 65)
        Me.TableLayoutPanel54.TabIndex = 91
        '
        'numSBRegulator
        '
        Me.numSBRegulator.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSBRegulator.Location = New System.Drawing.Point(3, 2)
        Me.numSBRegulator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numSBRegulator.Name = "numSBRegulator"
        Me.numSBRegulator.Size = New System.Drawing.Size(135, 35)
        Me.numSBRegulator.TabIndex = 0
        Me.numSBRegulator.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(144, 0)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 65)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "(display only)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel48)
        Me.TabPage7.Location = New System.Drawing.Point(4, 38)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage7.Size = New System.Drawing.Size(1436, 684)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Running"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel48
        '
        Me.TableLayoutPanel48.ColumnCount = 12
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel48.Controls.Add(Me.Label103, 1, 1)
        Me.TableLayoutPanel48.Controls.Add(Me.Label113, 1, 2)
        Me.TableLayoutPanel48.Controls.Add(Me.TableLayoutPanel49, 1, 3)
        Me.TableLayoutPanel48.Controls.Add(Me.Label109, 1, 5)
        Me.TableLayoutPanel48.Controls.Add(Me.TableLayoutPanel50, 3, 5)
        Me.TableLayoutPanel48.Controls.Add(Me.Label2, 1, 7)
        Me.TableLayoutPanel48.Controls.Add(Me.txtLgRunPer1000, 3, 7)
        Me.TableLayoutPanel48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel48.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel48.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel48.Name = "TableLayoutPanel48"
        Me.TableLayoutPanel48.RowCount = 12
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel48.Size = New System.Drawing.Size(1428, 674)
        Me.TableLayoutPanel48.TabIndex = 0
        '
        'Label103
        '
        Me.Label103.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel48.SetColumnSpan(Me.Label103, 2)
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Location = New System.Drawing.Point(8, 8)
        Me.Label103.Margin = New System.Windows.Forms.Padding(0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(282, 65)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = "Running"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label113.AutoSize = True
        Me.TableLayoutPanel48.SetColumnSpan(Me.Label113, 2)
        Me.Label113.Location = New System.Drawing.Point(12, 73)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(274, 65)
        Me.Label113.TabIndex = 1
        Me.Label113.Text = "By Score:"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label113, "These sliders control how aggressively runners try for the extra base, by the score.")
        '
        'TableLayoutPanel49
        '
        Me.TableLayoutPanel49.ColumnCount = 8
        Me.TableLayoutPanel48.SetColumnSpan(Me.TableLayoutPanel49, 10)
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel49.Controls.Add(Me.Label100, 0, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label106, 1, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label101, 2, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label102, 3, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label108, 4, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label104, 5, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label105, 6, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.Label107, 7, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunUp4, 1, 1)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunUp2, 2, 1)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunUp1, 3, 1)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunTie, 4, 1)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunDn1, 5, 1)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunDn2, 6, 1)
        Me.TableLayoutPanel49.Controls.Add(Me.trkRunDn4, 7, 1)
        Me.TableLayoutPanel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel49.Location = New System.Drawing.Point(8, 138)
        Me.TableLayoutPanel49.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel49.Name = "TableLayoutPanel49"
        Me.TableLayoutPanel49.RowCount = 2
        Me.TableLayoutPanel48.SetRowSpan(Me.TableLayoutPanel49, 2)
        Me.TableLayoutPanel49.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel49.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel49.Size = New System.Drawing.Size(1410, 130)
        Me.TableLayoutPanel49.TabIndex = 2
        '
        'Label100
        '
        Me.Label100.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Khaki
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(0, 0)
        Me.Label100.Margin = New System.Windows.Forms.Padding(0)
        Me.Label100.Name = "Label100"
        Me.TableLayoutPanel49.SetRowSpan(Me.Label100, 2)
        Me.Label100.Size = New System.Drawing.Size(176, 130)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "Team Adjustments:"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(180, 0)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(168, 65)
        Me.Label106.TabIndex = 1
        Me.Label106.Text = "Up 4+"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label101
        '
        Me.Label101.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(356, 0)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(168, 65)
        Me.Label101.TabIndex = 2
        Me.Label101.Text = "Up 2-3"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label102
        '
        Me.Label102.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(532, 0)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(168, 65)
        Me.Label102.TabIndex = 3
        Me.Label102.Text = "Up 1"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label108
        '
        Me.Label108.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(708, 0)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(168, 65)
        Me.Label108.TabIndex = 4
        Me.Label108.Text = "Tie"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label104
        '
        Me.Label104.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(884, 0)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(168, 65)
        Me.Label104.TabIndex = 5
        Me.Label104.Text = "Dn 1"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label105
        '
        Me.Label105.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(1060, 0)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(168, 65)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "Dn 2-3"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label107
        '
        Me.Label107.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(1236, 0)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(168, 65)
        Me.Label107.TabIndex = 7
        Me.Label107.Text = "Dn 4+"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'trkRunUp4
        '
        Me.trkRunUp4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunUp4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunUp4.LargeChange = 2
        Me.trkRunUp4.Location = New System.Drawing.Point(180, 70)
        Me.trkRunUp4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunUp4.Maximum = 24
        Me.trkRunUp4.Minimum = -2
        Me.trkRunUp4.Name = "trkRunUp4"
        Me.trkRunUp4.Size = New System.Drawing.Size(168, 55)
        Me.trkRunUp4.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.trkRunUp4, "0")
        '
        'trkRunUp2
        '
        Me.trkRunUp2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunUp2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunUp2.LargeChange = 2
        Me.trkRunUp2.Location = New System.Drawing.Point(356, 70)
        Me.trkRunUp2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunUp2.Maximum = 24
        Me.trkRunUp2.Minimum = -2
        Me.trkRunUp2.Name = "trkRunUp2"
        Me.trkRunUp2.Size = New System.Drawing.Size(168, 55)
        Me.trkRunUp2.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.trkRunUp2, "0")
        '
        'trkRunUp1
        '
        Me.trkRunUp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunUp1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunUp1.LargeChange = 2
        Me.trkRunUp1.Location = New System.Drawing.Point(532, 70)
        Me.trkRunUp1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunUp1.Maximum = 24
        Me.trkRunUp1.Minimum = -2
        Me.trkRunUp1.Name = "trkRunUp1"
        Me.trkRunUp1.Size = New System.Drawing.Size(168, 55)
        Me.trkRunUp1.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.trkRunUp1, "0")
        '
        'trkRunTie
        '
        Me.trkRunTie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunTie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunTie.LargeChange = 2
        Me.trkRunTie.Location = New System.Drawing.Point(708, 70)
        Me.trkRunTie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunTie.Maximum = 24
        Me.trkRunTie.Minimum = -2
        Me.trkRunTie.Name = "trkRunTie"
        Me.trkRunTie.Size = New System.Drawing.Size(168, 55)
        Me.trkRunTie.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.trkRunTie, "0")
        '
        'trkRunDn1
        '
        Me.trkRunDn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunDn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunDn1.LargeChange = 2
        Me.trkRunDn1.Location = New System.Drawing.Point(884, 70)
        Me.trkRunDn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunDn1.Maximum = 24
        Me.trkRunDn1.Minimum = -2
        Me.trkRunDn1.Name = "trkRunDn1"
        Me.trkRunDn1.Size = New System.Drawing.Size(168, 55)
        Me.trkRunDn1.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.trkRunDn1, "0")
        '
        'trkRunDn2
        '
        Me.trkRunDn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunDn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunDn2.LargeChange = 2
        Me.trkRunDn2.Location = New System.Drawing.Point(1060, 70)
        Me.trkRunDn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunDn2.Maximum = 24
        Me.trkRunDn2.Minimum = -2
        Me.trkRunDn2.Name = "trkRunDn2"
        Me.trkRunDn2.Size = New System.Drawing.Size(168, 55)
        Me.trkRunDn2.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.trkRunDn2, "0")
        '
        'trkRunDn4
        '
        Me.trkRunDn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRunDn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRunDn4.LargeChange = 2
        Me.trkRunDn4.Location = New System.Drawing.Point(1236, 70)
        Me.trkRunDn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRunDn4.Maximum = 24
        Me.trkRunDn4.Minimum = -2
        Me.trkRunDn4.Name = "trkRunDn4"
        Me.trkRunDn4.Size = New System.Drawing.Size(168, 55)
        Me.trkRunDn4.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.trkRunDn4, "0")
        '
        'Label109
        '
        Me.Label109.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label109.AutoSize = True
        Me.TableLayoutPanel48.SetColumnSpan(Me.Label109, 2)
        Me.Label109.Location = New System.Drawing.Point(12, 268)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(274, 65)
        Me.Label109.TabIndex = 3
        Me.Label109.Text = "By Outs"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label109, "These sliders control how aggressively runners try for the extra base, by the number of outs.")
        '
        'TableLayoutPanel50
        '
        Me.TableLayoutPanel50.ColumnCount = 3
        Me.TableLayoutPanel48.SetColumnSpan(Me.TableLayoutPanel50, 3)
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel50.Controls.Add(Me.Label110, 0, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.Label111, 1, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.Label112, 2, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.trkRun0Out, 0, 1)
        Me.TableLayoutPanel50.Controls.Add(Me.trkRun1Out, 1, 1)
        Me.TableLayoutPanel50.Controls.Add(Me.trkRun2Out, 2, 1)
        Me.TableLayoutPanel50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel50.Location = New System.Drawing.Point(290, 268)
        Me.TableLayoutPanel50.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel50.Name = "TableLayoutPanel50"
        Me.TableLayoutPanel50.RowCount = 2
        Me.TableLayoutPanel48.SetRowSpan(Me.TableLayoutPanel50, 2)
        Me.TableLayoutPanel50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel50.Size = New System.Drawing.Size(423, 130)
        Me.TableLayoutPanel50.TabIndex = 4
        '
        'Label110
        '
        Me.Label110.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(4, 0)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(133, 65)
        Me.Label110.TabIndex = 0
        Me.Label110.Text = "0 Out"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label111
        '
        Me.Label111.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(145, 0)
        Me.Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(133, 65)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = "1 Out"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label112
        '
        Me.Label112.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(286, 0)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(133, 65)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "2 Out"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'trkRun0Out
        '
        Me.trkRun0Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRun0Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRun0Out.LargeChange = 2
        Me.trkRun0Out.Location = New System.Drawing.Point(4, 70)
        Me.trkRun0Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRun0Out.Minimum = -10
        Me.trkRun0Out.Name = "trkRun0Out"
        Me.trkRun0Out.Size = New System.Drawing.Size(133, 55)
        Me.trkRun0Out.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.trkRun0Out, "0")
        '
        'trkRun1Out
        '
        Me.trkRun1Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRun1Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRun1Out.LargeChange = 2
        Me.trkRun1Out.Location = New System.Drawing.Point(145, 70)
        Me.trkRun1Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRun1Out.Minimum = -10
        Me.trkRun1Out.Name = "trkRun1Out"
        Me.trkRun1Out.Size = New System.Drawing.Size(133, 55)
        Me.trkRun1Out.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.trkRun1Out, "0")
        '
        'trkRun2Out
        '
        Me.trkRun2Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkRun2Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkRun2Out.LargeChange = 2
        Me.trkRun2Out.Location = New System.Drawing.Point(286, 70)
        Me.trkRun2Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkRun2Out.Minimum = -10
        Me.trkRun2Out.Name = "trkRun2Out"
        Me.trkRun2Out.Size = New System.Drawing.Size(133, 55)
        Me.trkRun2Out.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.trkRun2Out, "0")
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Gold
        Me.TableLayoutPanel48.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 398)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(282, 65)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Lg Avg/1000:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLgRunPer1000
        '
        Me.txtLgRunPer1000.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgRunPer1000.Location = New System.Drawing.Point(293, 402)
        Me.txtLgRunPer1000.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgRunPer1000.Name = "txtLgRunPer1000"
        Me.txtLgRunPer1000.Size = New System.Drawing.Size(135, 35)
        Me.txtLgRunPer1000.TabIndex = 6
        Me.txtLgRunPer1000.Text = "0"
        Me.txtLgRunPer1000.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtLgRunPer1000, "League Avg per 1000")
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel43)
        Me.TabPage4.Location = New System.Drawing.Point(4, 38)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Size = New System.Drawing.Size(1436, 684)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Defense"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel43
        '
        Me.TableLayoutPanel43.ColumnCount = 12
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox25, 3, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox26, 4, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox27, 5, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox28, 6, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox29, 7, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox30, 8, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox31, 9, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.PictureBox32, 10, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.Label92, 1, 1)
        Me.TableLayoutPanel43.Controls.Add(Me.TableLayoutPanel46, 1, 2)
        Me.TableLayoutPanel43.Controls.Add(Me.lblLgInfAvg, 1, 6)
        Me.TableLayoutPanel43.Controls.Add(Me.txtLgInf001, 6, 6)
        Me.TableLayoutPanel43.Controls.Add(Me.txtLgInf101, 8, 6)
        Me.TableLayoutPanel43.Controls.Add(Me.txtLgInf011, 9, 6)
        Me.TableLayoutPanel43.Controls.Add(Me.txtLgInf111, 10, 6)
        Me.TableLayoutPanel43.Controls.Add(Me.TableLayoutPanel45, 1, 7)
        Me.TableLayoutPanel43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel43.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel43.Name = "TableLayoutPanel43"
        Me.TableLayoutPanel43.RowCount = 12
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel43.Size = New System.Drawing.Size(1428, 674)
        Me.TableLayoutPanel43.TabIndex = 0
        '
        'TableLayoutPanel45
        '
        Me.TableLayoutPanel45.ColumnCount = 10
        Me.TableLayoutPanel43.SetColumnSpan(Me.TableLayoutPanel45, 10)
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel45.Controls.Add(Me.Label75, 7, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.Label74, 5, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.Label73, 3, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkHold1Dn4, 4, 7)
        Me.TableLayoutPanel45.Controls.Add(Me.Label72, 1, 1)
        Me.TableLayoutPanel45.Controls.Add(Me.trkPosDn4, 2, 7)
        Me.TableLayoutPanel45.Controls.Add(Me.Label80, 0, 6)
    End Sub

End Class
