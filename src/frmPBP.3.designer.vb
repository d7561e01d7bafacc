Partial Class frmPBP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPBP))
        '
        'rdoSit000
        '
        Me.rdoSit000.Name = "rdoSit000"
        Me.rdoSit000.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit000.TabIndex = 0
        Me.rdoSit000.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit000, "bases empty")
        Me.rdoSit000.UseVisualStyleBackColor = True
        '
        'rdoSitAny
        '
        Me.rdoSitAny.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSitAny.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSitAny.AutoSize = True
        Me.rdoSitAny.BackColor = System.Drawing.Color.White
        Me.rdoSitAny.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSitAny.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSitAny.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSitAny.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSitAny.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSitAny.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSitAny.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSitAny.Location = New System.Drawing.Point(0, 5)
        Me.rdoSitAny.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSitAny.Name = "rdoSitAny"
        Me.rdoSitAny.Size = New System.Drawing.Size(82, 25)
        Me.rdoSitAny.TabIndex = 14
        Me.rdoSitAny.TabStop = True
        Me.rdoSitAny.Text = "Any"
        Me.rdoSitAny.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rdoSitAny, "Any Situation")
        Me.rdoSitAny.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 12
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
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
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.btnPONA, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO9, 10, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO8, 9, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO7, 8, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO6, 7, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO5, 6, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO4, 5, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO3, 4, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO2, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnPO1, 2, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(102, 30)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(332, 25)
        Me.TableLayoutPanel7.TabIndex = 15
        '
        'btnPONA
        '
        Me.btnPONA.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPONA.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPONA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPONA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPONA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPONA.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPONA.Location = New System.Drawing.Point(5, 1)
        Me.btnPONA.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPONA.Name = "btnPONA"
        Me.btnPONA.Size = New System.Drawing.Size(27, 23)
        Me.btnPONA.TabIndex = 0
        Me.btnPONA.Text = "NA"
        Me.ToolTip1.SetToolTip(Me.btnPONA, "NA")
        Me.btnPONA.UseVisualStyleBackColor = False
        '
        'btnPO9
        '
        Me.btnPO9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO9.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO9.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO9.Location = New System.Drawing.Point(266, 1)
        Me.btnPO9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO9.Name = "btnPO9"
        Me.btnPO9.Size = New System.Drawing.Size(27, 23)
        Me.btnPO9.TabIndex = 9
        Me.btnPO9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.btnPO9, "RF")
        Me.btnPO9.UseVisualStyleBackColor = False
        '
        'btnPO8
        '
        Me.btnPO8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO8.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO8.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO8.Location = New System.Drawing.Point(237, 1)
        Me.btnPO8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO8.Name = "btnPO8"
        Me.btnPO8.Size = New System.Drawing.Size(27, 23)
        Me.btnPO8.TabIndex = 8
        Me.btnPO8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.btnPO8, "CF")
        Me.btnPO8.UseVisualStyleBackColor = False
        '
        'btnPO7
        '
        Me.btnPO7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO7.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO7.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO7.Location = New System.Drawing.Point(208, 1)
        Me.btnPO7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO7.Name = "btnPO7"
        Me.btnPO7.Size = New System.Drawing.Size(27, 23)
        Me.btnPO7.TabIndex = 7
        Me.btnPO7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.btnPO7, "LF")
        Me.btnPO7.UseVisualStyleBackColor = False
        '
        'btnPO6
        '
        Me.btnPO6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO6.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO6.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO6.Location = New System.Drawing.Point(179, 1)
        Me.btnPO6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO6.Name = "btnPO6"
        Me.btnPO6.Size = New System.Drawing.Size(27, 23)
        Me.btnPO6.TabIndex = 6
        Me.btnPO6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.btnPO6, "SS")
        Me.btnPO6.UseVisualStyleBackColor = False
        '
        'btnPO5
        '
        Me.btnPO5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO5.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO5.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO5.Location = New System.Drawing.Point(150, 1)
        Me.btnPO5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO5.Name = "btnPO5"
        Me.btnPO5.Size = New System.Drawing.Size(27, 23)
        Me.btnPO5.TabIndex = 5
        Me.btnPO5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.btnPO5, "3B")
        Me.btnPO5.UseVisualStyleBackColor = False
        '
        'btnPO4
        '
        Me.btnPO4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO4.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO4.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO4.Location = New System.Drawing.Point(121, 1)
        Me.btnPO4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO4.Name = "btnPO4"
        Me.btnPO4.Size = New System.Drawing.Size(27, 23)
        Me.btnPO4.TabIndex = 4
        Me.btnPO4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.btnPO4, "2B")
        Me.btnPO4.UseVisualStyleBackColor = False
        '
        'btnPO3
        '
        Me.btnPO3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO3.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO3.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO3.Location = New System.Drawing.Point(92, 1)
        Me.btnPO3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO3.Name = "btnPO3"
        Me.btnPO3.Size = New System.Drawing.Size(27, 23)
        Me.btnPO3.TabIndex = 3
        Me.btnPO3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.btnPO3, "1B")
        Me.btnPO3.UseVisualStyleBackColor = False
        '
        'btnPO2
        '
        Me.btnPO2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO2.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO2.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO2.Location = New System.Drawing.Point(63, 1)
        Me.btnPO2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO2.Name = "btnPO2"
        Me.btnPO2.Size = New System.Drawing.Size(27, 23)
        Me.btnPO2.TabIndex = 2
        Me.btnPO2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.btnPO2, "C")
        Me.btnPO2.UseVisualStyleBackColor = False
        '
        'btnPO1
        '
        Me.btnPO1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPO1.BackColor = System.Drawing.Color.Gainsboro
        Me.btnPO1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPO1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPO1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPO1.ForeColor = System.Drawing.Color.DarkGreen
        Me.btnPO1.Location = New System.Drawing.Point(34, 1)
        Me.btnPO1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPO1.Name = "btnPO1"
        Me.btnPO1.Size = New System.Drawing.Size(27, 23)
        Me.btnPO1.TabIndex = 1
        Me.btnPO1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.btnPO1, "P")
        Me.btnPO1.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel12.ColumnCount = 5
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 4.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.btnDeletePO, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.rdoPutout, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.rdoAssist, 2, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(103, 6)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(330, 23)
        Me.TableLayoutPanel12.TabIndex = 19
        '
        'btnDeletePO
        '
        Me.btnDeletePO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeletePO.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeletePO.BackgroundImage = CType(resources.GetObject("btnDeletePO.BackgroundImage"), System.Drawing.Image)
        Me.btnDeletePO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeletePO.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDeletePO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDeletePO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnDeletePO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeletePO.ForeColor = System.Drawing.Color.White
        Me.btnDeletePO.Location = New System.Drawing.Point(249, 1)
        Me.btnDeletePO.Margin = New System.Windows.Forms.Padding(1)
        Me.btnDeletePO.Name = "btnDeletePO"
        Me.btnDeletePO.Size = New System.Drawing.Size(59, 21)
        Me.btnDeletePO.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnDeletePO, "Delete Putout String")
        Me.btnDeletePO.UseVisualStyleBackColor = False
        '
        'rdoPutout
        '
        Me.rdoPutout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoPutout.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoPutout.AutoSize = True
        Me.rdoPutout.BackColor = System.Drawing.Color.Gold
        Me.rdoPutout.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoPutout.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoPutout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoPutout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoPutout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoPutout.ForeColor = System.Drawing.Color.White
        Me.rdoPutout.Location = New System.Drawing.Point(5, 1)
        Me.rdoPutout.Margin = New System.Windows.Forms.Padding(1)
        Me.rdoPutout.Name = "rdoPutout"
        Me.rdoPutout.Size = New System.Drawing.Size(120, 21)
        Me.rdoPutout.TabIndex = 3
        Me.rdoPutout.TabStop = True
        Me.rdoPutout.Text = "Putout"
        Me.rdoPutout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rdoPutout, "Use buttons below to designate player recording putout")
        Me.rdoPutout.UseVisualStyleBackColor = False
        '
        'rdoAssist
        '
        Me.rdoAssist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoAssist.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoAssist.AutoSize = True
        Me.rdoAssist.BackColor = System.Drawing.Color.Gold
        Me.rdoAssist.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoAssist.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoAssist.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoAssist.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoAssist.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoAssist.ForeColor = System.Drawing.Color.White
        Me.rdoAssist.Location = New System.Drawing.Point(127, 1)
        Me.rdoAssist.Margin = New System.Windows.Forms.Padding(1)
        Me.rdoAssist.Name = "rdoAssist"
        Me.rdoAssist.Size = New System.Drawing.Size(120, 21)
        Me.rdoAssist.TabIndex = 4
        Me.rdoAssist.TabStop = True
        Me.rdoAssist.Text = "Assist(s)"
        Me.rdoAssist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rdoAssist, "Use buttons below to designate player recording assist(s)")
        Me.rdoAssist.UseVisualStyleBackColor = False
        '
        'rdoSit101
        '
        Me.rdoSit101.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit101.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit101.AutoSize = True
        Me.rdoSit101.BackgroundImage = CType(resources.GetObject("rdoSit101.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit101.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit101.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit101.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit101.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit101.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit101.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit101.Location = New System.Drawing.Point(0, 155)
        Me.rdoSit101.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit101.Name = "rdoSit101"
        Me.rdoSit101.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit101.TabIndex = 20
        Me.rdoSit101.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit101, "Runners on 1st and 3rd")
        Me.rdoSit101.UseVisualStyleBackColor = True
        '
        'rtfPBP
        '
        Me.rtfPBP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.SetColumnSpan(Me.rtfPBP, 4)
        Me.rtfPBP.Location = New System.Drawing.Point(13, 308)
        Me.rtfPBP.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rtfPBP.Name = "rtfPBP"
        Me.TableLayoutPanel4.SetRowSpan(Me.rtfPBP, 3)
        Me.rtfPBP.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfPBP.Size = New System.Drawing.Size(342, 104)
        Me.rtfPBP.TabIndex = 15
        Me.rtfPBP.Text = ""
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 85)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1200, 535)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'TabControl1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TabControl1, 8)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(69, 34)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.TabControl1, 8)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1058, 462)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1050, 424)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "PBP"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 12
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.004269!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.83911!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.83911!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.366307!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.368898!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 7, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblSituation, 7, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel11, 7, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtPBPDescription, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 6, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.cboContactPlay, 6, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Label17, 5, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.cboPBPPlayType, 2, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label18, 6, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.cboDefender, 5, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.cboThrower, 6, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Label19, 5, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.cboWinner, 5, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.Label20, 6, 10)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSpecial, 6, 11)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label11, 6, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.numPBPFrq, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cboPBPResultNumber, 6, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label15, 5, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 6, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.cboPBPOuts, 6, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.cboRunner3, 5, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 6, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.cboInfield, 6, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label21, 5, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label22, 5, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.cboRunner2, 5, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.cboRunner1, 5, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.btnPBPUpdate, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.rtfPBP, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.btnPreview, 4, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.cboKeywordBasic, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.cboKeywordSynonym, 3, 7)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 5)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 12
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1044, 414)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(484, 204)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 34)
        Me.Label14.TabIndex = 208
        Me.Label14.Text = "Contact:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboContactPlay
        '
        Me.cboContactPlay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboContactPlay.BackColor = System.Drawing.Color.DarkGreen
        Me.cboContactPlay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboContactPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboContactPlay.ForeColor = System.Drawing.Color.White
        Me.cboContactPlay.FormattingEnabled = True
        Me.cboContactPlay.Items.AddRange(New Object() {"NA", "On", "Off"})
        Me.cboContactPlay.Location = New System.Drawing.Point(484, 240)
        Me.cboContactPlay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboContactPlay.Name = "cboContactPlay"
        Me.cboContactPlay.Size = New System.Drawing.Size(117, 33)
        Me.cboContactPlay.TabIndex = 209
        Me.ToolTip1.SetToolTip(Me.cboContactPlay, "Indicates whether the contact play is on, off, or not applicable")
        '
        'Label17
        '
        Me.Label17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(361, 272)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 34)
        Me.Label17.TabIndex = 212
        Me.Label17.Text = "Defender:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(484, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(117, 34)
        Me.Label18.TabIndex = 213
        Me.Label18.Text = "Thrower:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboDefender
        '
        Me.cboDefender.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDefender.BackColor = System.Drawing.Color.DarkGreen
        Me.cboDefender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDefender.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboDefender.ForeColor = System.Drawing.Color.White
        Me.cboDefender.FormattingEnabled = True
        Me.cboDefender.Items.AddRange(New Object() {"NA", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboDefender.Location = New System.Drawing.Point(361, 308)
        Me.cboDefender.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboDefender.Name = "cboDefender"
        Me.cboDefender.Size = New System.Drawing.Size(117, 33)
        Me.cboDefender.TabIndex = 214
        Me.ToolTip1.SetToolTip(Me.cboDefender, "Defender (use only on error plays)")
        '
        'cboThrower
        '
        Me.cboThrower.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboThrower.BackColor = System.Drawing.Color.DarkGreen
        Me.cboThrower.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboThrower.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboThrower.ForeColor = System.Drawing.Color.White
        Me.cboThrower.FormattingEnabled = True
        Me.cboThrower.Items.AddRange(New Object() {"NA", "2", "7", "8", "9"})
        Me.cboThrower.Location = New System.Drawing.Point(484, 308)
        Me.cboThrower.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboThrower.Name = "cboThrower"
        Me.cboThrower.Size = New System.Drawing.Size(117, 33)
        Me.cboThrower.TabIndex = 215
        Me.ToolTip1.SetToolTip(Me.cboThrower, "Thrower")
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(361, 340)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 34)
        Me.Label19.TabIndex = 216
        Me.Label19.Text = "Winner:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboWinner
        '
        Me.cboWinner.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboWinner.BackColor = System.Drawing.Color.DarkGreen
        Me.cboWinner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWinner.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboWinner.ForeColor = System.Drawing.Color.White
        Me.cboWinner.FormattingEnabled = True
        Me.cboWinner.Items.AddRange(New Object() {"NA", "Hitter", "Defender"})
        Me.cboWinner.Location = New System.Drawing.Point(361, 376)
        Me.cboWinner.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboWinner.Name = "cboWinner"
        Me.cboWinner.Size = New System.Drawing.Size(117, 33)
        Me.cboWinner.TabIndex = 217
        Me.ToolTip1.SetToolTip(Me.cboWinner, "Matchup Winner")
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(484, 340)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 34)
        Me.Label20.TabIndex = 218
        Me.Label20.Text = "Special:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboSpecial
        '
        Me.cboSpecial.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSpecial.BackColor = System.Drawing.Color.DarkGreen
        Me.cboSpecial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSpecial.ForeColor = System.Drawing.Color.White
        Me.cboSpecial.FormattingEnabled = True
        Me.cboSpecial.Items.AddRange(New Object() {"NA", "Sacrifice", "Squeeze Play", "Safety Squeeze", "SB Throw", "SB Hold Throw", "SB Throw to 2nd Base", "SB Cut Throw and Throw Home"})
        Me.cboSpecial.Location = New System.Drawing.Point(484, 376)
        Me.cboSpecial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboSpecial.Name = "cboSpecial"
        Me.cboSpecial.Size = New System.Drawing.Size(117, 33)
        Me.cboSpecial.TabIndex = 219
        Me.ToolTip1.SetToolTip(Me.cboSpecial, "Special Circumstances")
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(485, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 34)
        Me.Label11.TabIndex = 201
        Me.Label11.Text = "RN:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ToolTip1.SetToolTip(Me.Label11, "Result Number")
        '
        'cboPBPResultNumber
        '
        Me.cboPBPResultNumber.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPBPResultNumber.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPBPResultNumber.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPBPResultNumber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPBPResultNumber.ForeColor = System.Drawing.Color.White
        Me.cboPBPResultNumber.FormattingEnabled = True
        Me.cboPBPResultNumber.Items.AddRange(New Object() {"none", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "103", "105"})
        Me.cboPBPResultNumber.Location = New System.Drawing.Point(485, 39)
        Me.cboPBPResultNumber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboPBPResultNumber.Name = "cboPBPResultNumber"
        Me.cboPBPResultNumber.Size = New System.Drawing.Size(115, 33)
        Me.cboPBPResultNumber.TabIndex = 202
        Me.ToolTip1.SetToolTip(Me.cboPBPResultNumber, "Result Number")
        '
        'Label15
        '
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(362, 68)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 34)
        Me.Label15.TabIndex = 210
        Me.Label15.Text = "Runner 3:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.ToolTip1.SetToolTip(Me.Label15, "Result Number")
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(484, 68)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 34)
        Me.Label12.TabIndex = 203
        Me.Label12.Text = "Outs:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboPBPOuts
        '
        Me.cboPBPOuts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPBPOuts.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPBPOuts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPBPOuts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPBPOuts.ForeColor = System.Drawing.Color.White
        Me.cboPBPOuts.FormattingEnabled = True
        Me.cboPBPOuts.Items.AddRange(New Object() {"Any", "0", "1", "2", "<2"})
        Me.cboPBPOuts.Location = New System.Drawing.Point(484, 104)
        Me.cboPBPOuts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPBPOuts.Name = "cboPBPOuts"
        Me.cboPBPOuts.Size = New System.Drawing.Size(117, 33)
        Me.cboPBPOuts.TabIndex = 204
        Me.ToolTip1.SetToolTip(Me.cboPBPOuts, "Outs")
        '
        'cboRunner3
        '
        Me.cboRunner3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRunner3.BackColor = System.Drawing.Color.DarkGreen
        Me.cboRunner3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRunner3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRunner3.ForeColor = System.Drawing.Color.White
        Me.cboRunner3.FormattingEnabled = True
        Me.cboRunner3.Items.AddRange(New Object() {"NA", "Holds", "Safe", "Out", "Throw err", "Holds + Throw err"})
        Me.cboRunner3.Location = New System.Drawing.Point(361, 104)
        Me.cboRunner3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboRunner3.Name = "cboRunner3"
        Me.cboRunner3.Size = New System.Drawing.Size(117, 33)
        Me.cboRunner3.TabIndex = 211
        Me.ToolTip1.SetToolTip(Me.cboRunner3, "Indicates whether the runner on third is safe or out on some plays")
    End Sub


End Class
