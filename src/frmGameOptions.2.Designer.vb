Partial Class frmGameOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGameOptions))
        Me.TableLayoutPanel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 16
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(987, 544)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.btnV1, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblV1, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cboPosV1, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblRatV1, 3, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(661, 104)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel7.TabIndex = 2
        '
        'btnV1
        '
        Me.btnV1.BackgroundImage = CType(resources.GetObject("btnV1.BackgroundImage"), System.Drawing.Image)
        Me.btnV1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV1.ForeColor = System.Drawing.Color.White
        Me.btnV1.Location = New System.Drawing.Point(0, 0)
        Me.btnV1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV1.Name = "btnV1"
        Me.btnV1.Size = New System.Drawing.Size(32, 30)
        Me.btnV1.TabIndex = 3
        Me.btnV1.Tag = "1"
        Me.btnV1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.btnV1, "1")
        Me.btnV1.UseVisualStyleBackColor = True
        '
        'lblV1
        '
        Me.lblV1.AutoSize = True
        Me.lblV1.BackColor = System.Drawing.Color.White
        Me.lblV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV1.Location = New System.Drawing.Point(35, 0)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(154, 30)
        Me.lblV1.TabIndex = 3
        Me.lblV1.Tag = "1"
        Me.lblV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV1
        '
        Me.cboPosV1.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV1.ForeColor = System.Drawing.Color.White
        Me.cboPosV1.FormattingEnabled = True
        Me.cboPosV1.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV1.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV1.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV1.Name = "cboPosV1"
        Me.cboPosV1.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV1.TabIndex = 3
        Me.cboPosV1.Tag = "1"
        '
        'lblRatV1
        '
        Me.lblRatV1.AutoSize = True
        Me.lblRatV1.BackColor = System.Drawing.Color.White
        Me.lblRatV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV1.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV1.Name = "lblRatV1"
        Me.lblRatV1.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV1.TabIndex = 3
        Me.lblRatV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.btnV2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblV2, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cboPosV2, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblRatV2, 3, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(661, 138)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'btnV2
        '
        Me.btnV2.BackgroundImage = CType(resources.GetObject("btnV2.BackgroundImage"), System.Drawing.Image)
        Me.btnV2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV2.ForeColor = System.Drawing.Color.White
        Me.btnV2.Location = New System.Drawing.Point(0, 0)
        Me.btnV2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV2.Name = "btnV2"
        Me.btnV2.Size = New System.Drawing.Size(32, 30)
        Me.btnV2.TabIndex = 3
        Me.btnV2.Tag = "2"
        Me.btnV2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.btnV2, "2")
        Me.btnV2.UseVisualStyleBackColor = True
        '
        'lblV2
        '
        Me.lblV2.AutoSize = True
        Me.lblV2.BackColor = System.Drawing.Color.White
        Me.lblV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV2.Location = New System.Drawing.Point(35, 0)
        Me.lblV2.Name = "lblV2"
        Me.lblV2.Size = New System.Drawing.Size(154, 30)
        Me.lblV2.TabIndex = 3
        Me.lblV2.Tag = "2"
        Me.lblV2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV2
        '
        Me.cboPosV2.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV2.ForeColor = System.Drawing.Color.White
        Me.cboPosV2.FormattingEnabled = True
        Me.cboPosV2.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV2.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV2.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV2.Name = "cboPosV2"
        Me.cboPosV2.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV2.TabIndex = 3
        Me.cboPosV2.Tag = "2"
        '
        'lblRatV2
        '
        Me.lblRatV2.AutoSize = True
        Me.lblRatV2.BackColor = System.Drawing.Color.White
        Me.lblRatV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV2.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV2.Name = "lblRatV2"
        Me.lblRatV2.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV2.TabIndex = 3
        Me.lblRatV2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.btnV3, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.lblV3, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.cboPosV3, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.lblRatV3, 3, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(661, 172)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel9.TabIndex = 4
        '
        'btnV3
        '
        Me.btnV3.BackgroundImage = CType(resources.GetObject("btnV3.BackgroundImage"), System.Drawing.Image)
        Me.btnV3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV3.ForeColor = System.Drawing.Color.White
        Me.btnV3.Location = New System.Drawing.Point(0, 0)
        Me.btnV3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV3.Name = "btnV3"
        Me.btnV3.Size = New System.Drawing.Size(32, 30)
        Me.btnV3.TabIndex = 3
        Me.btnV3.Tag = "3"
        Me.btnV3.Text = "3"
        Me.ToolTip1.SetToolTip(Me.btnV3, "3")
        Me.btnV3.UseVisualStyleBackColor = True
        '
        'lblV3
        '
        Me.lblV3.AutoSize = True
        Me.lblV3.BackColor = System.Drawing.Color.White
        Me.lblV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV3.Location = New System.Drawing.Point(35, 0)
        Me.lblV3.Name = "lblV3"
        Me.lblV3.Size = New System.Drawing.Size(154, 30)
        Me.lblV3.TabIndex = 3
        Me.lblV3.Tag = "3"
        Me.lblV3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV3
        '
        Me.cboPosV3.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV3.ForeColor = System.Drawing.Color.White
        Me.cboPosV3.FormattingEnabled = True
        Me.cboPosV3.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV3.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV3.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV3.Name = "cboPosV3"
        Me.cboPosV3.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV3.TabIndex = 3
        Me.cboPosV3.Tag = "3"
        '
        'lblRatV3
        '
        Me.lblRatV3.AutoSize = True
        Me.lblRatV3.BackColor = System.Drawing.Color.White
        Me.lblRatV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV3.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV3.Name = "lblRatV3"
        Me.lblRatV3.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV3.TabIndex = 3
        Me.lblRatV3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.btnV4, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblV4, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.cboPosV4, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblRatV4, 3, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(661, 206)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel10.TabIndex = 5
        '
        'btnV4
        '
        Me.btnV4.BackgroundImage = CType(resources.GetObject("btnV4.BackgroundImage"), System.Drawing.Image)
        Me.btnV4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV4.ForeColor = System.Drawing.Color.White
        Me.btnV4.Location = New System.Drawing.Point(0, 0)
        Me.btnV4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV4.Name = "btnV4"
        Me.btnV4.Size = New System.Drawing.Size(32, 30)
        Me.btnV4.TabIndex = 3
        Me.btnV4.Tag = "4"
        Me.btnV4.Text = "4"
        Me.ToolTip1.SetToolTip(Me.btnV4, "4")
        Me.btnV4.UseVisualStyleBackColor = True
        '
        'lblV4
        '
        Me.lblV4.AutoSize = True
        Me.lblV4.BackColor = System.Drawing.Color.White
        Me.lblV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV4.Location = New System.Drawing.Point(35, 0)
        Me.lblV4.Name = "lblV4"
        Me.lblV4.Size = New System.Drawing.Size(154, 30)
        Me.lblV4.TabIndex = 3
        Me.lblV4.Tag = "4"
        Me.lblV4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV4
        '
        Me.cboPosV4.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV4.ForeColor = System.Drawing.Color.White
        Me.cboPosV4.FormattingEnabled = True
        Me.cboPosV4.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV4.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV4.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV4.Name = "cboPosV4"
        Me.cboPosV4.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV4.TabIndex = 3
        Me.cboPosV4.Tag = "4"
        '
        'lblRatV4
        '
        Me.lblRatV4.AutoSize = True
        Me.lblRatV4.BackColor = System.Drawing.Color.White
        Me.lblRatV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV4.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV4.Name = "lblRatV4"
        Me.lblRatV4.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV4.TabIndex = 3
        Me.lblRatV4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 4
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.btnV5, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.lblV5, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.cboPosV5, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.lblRatV5, 3, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(661, 240)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel11.TabIndex = 6
        '
        'btnV5
        '
        Me.btnV5.BackgroundImage = CType(resources.GetObject("btnV5.BackgroundImage"), System.Drawing.Image)
        Me.btnV5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV5.ForeColor = System.Drawing.Color.White
        Me.btnV5.Location = New System.Drawing.Point(0, 0)
        Me.btnV5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV5.Name = "btnV5"
        Me.btnV5.Size = New System.Drawing.Size(32, 30)
        Me.btnV5.TabIndex = 3
        Me.btnV5.Tag = "5"
        Me.btnV5.Text = "5"
        Me.ToolTip1.SetToolTip(Me.btnV5, "5")
        Me.btnV5.UseVisualStyleBackColor = True
        '
        'lblV5
        '
        Me.lblV5.AutoSize = True
        Me.lblV5.BackColor = System.Drawing.Color.White
        Me.lblV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV5.Location = New System.Drawing.Point(35, 0)
        Me.lblV5.Name = "lblV5"
        Me.lblV5.Size = New System.Drawing.Size(154, 30)
        Me.lblV5.TabIndex = 3
        Me.lblV5.Tag = "5"
        Me.lblV5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV5
        '
        Me.cboPosV5.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV5.ForeColor = System.Drawing.Color.White
        Me.cboPosV5.FormattingEnabled = True
        Me.cboPosV5.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV5.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV5.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV5.Name = "cboPosV5"
        Me.cboPosV5.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV5.TabIndex = 3
        Me.cboPosV5.Tag = "5"
        '
        'lblRatV5
        '
        Me.lblRatV5.AutoSize = True
        Me.lblRatV5.BackColor = System.Drawing.Color.White
        Me.lblRatV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV5.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV5.Name = "lblRatV5"
        Me.lblRatV5.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV5.TabIndex = 3
        Me.lblRatV5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 4
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.btnV6, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lblV6, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.cboPosV6, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lblRatV6, 3, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(661, 274)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel12.TabIndex = 7
        '
        'btnV6
        '
        Me.btnV6.BackgroundImage = CType(resources.GetObject("btnV6.BackgroundImage"), System.Drawing.Image)
        Me.btnV6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV6.ForeColor = System.Drawing.Color.White
        Me.btnV6.Location = New System.Drawing.Point(0, 0)
        Me.btnV6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV6.Name = "btnV6"
        Me.btnV6.Size = New System.Drawing.Size(32, 30)
        Me.btnV6.TabIndex = 3
        Me.btnV6.Tag = "6"
        Me.btnV6.Text = "6"
        Me.ToolTip1.SetToolTip(Me.btnV6, "6")
        Me.btnV6.UseVisualStyleBackColor = True
        '
        'lblV6
        '
        Me.lblV6.AutoSize = True
        Me.lblV6.BackColor = System.Drawing.Color.White
        Me.lblV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV6.Location = New System.Drawing.Point(35, 0)
        Me.lblV6.Name = "lblV6"
        Me.lblV6.Size = New System.Drawing.Size(154, 30)
        Me.lblV6.TabIndex = 3
        Me.lblV6.Tag = "6"
        Me.lblV6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV6
        '
        Me.cboPosV6.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV6.ForeColor = System.Drawing.Color.White
        Me.cboPosV6.FormattingEnabled = True
        Me.cboPosV6.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV6.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV6.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV6.Name = "cboPosV6"
        Me.cboPosV6.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV6.TabIndex = 3
        Me.cboPosV6.Tag = "6"
        '
        'lblRatV6
        '
        Me.lblRatV6.AutoSize = True
        Me.lblRatV6.BackColor = System.Drawing.Color.White
        Me.lblRatV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV6.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV6.Name = "lblRatV6"
        Me.lblRatV6.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV6.TabIndex = 3
        Me.lblRatV6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 4
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.btnV7, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.lblV7, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.cboPosV7, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.lblRatV7, 3, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(661, 308)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel13.TabIndex = 8
        '
        'btnV7
        '
        Me.btnV7.BackgroundImage = CType(resources.GetObject("btnV7.BackgroundImage"), System.Drawing.Image)
        Me.btnV7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV7.ForeColor = System.Drawing.Color.White
        Me.btnV7.Location = New System.Drawing.Point(0, 0)
        Me.btnV7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV7.Name = "btnV7"
        Me.btnV7.Size = New System.Drawing.Size(32, 30)
        Me.btnV7.TabIndex = 3
        Me.btnV7.Tag = "7"
        Me.btnV7.Text = "7"
        Me.ToolTip1.SetToolTip(Me.btnV7, "7")
        Me.btnV7.UseVisualStyleBackColor = True
        '
        'lblV7
        '
        Me.lblV7.AutoSize = True
        Me.lblV7.BackColor = System.Drawing.Color.White
        Me.lblV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV7.Location = New System.Drawing.Point(35, 0)
        Me.lblV7.Name = "lblV7"
        Me.lblV7.Size = New System.Drawing.Size(154, 30)
        Me.lblV7.TabIndex = 3
        Me.lblV7.Tag = "7"
        Me.lblV7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV7
        '
        Me.cboPosV7.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV7.ForeColor = System.Drawing.Color.White
        Me.cboPosV7.FormattingEnabled = True
        Me.cboPosV7.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV7.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV7.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV7.Name = "cboPosV7"
        Me.cboPosV7.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV7.TabIndex = 3
        Me.cboPosV7.Tag = "7"
        '
        'lblRatV7
        '
        Me.lblRatV7.AutoSize = True
        Me.lblRatV7.BackColor = System.Drawing.Color.White
        Me.lblRatV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV7.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV7.Name = "lblRatV7"
        Me.lblRatV7.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV7.TabIndex = 3
        Me.lblRatV7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstViewVisitor
        '
        Me.lstViewVisitor.CheckBoxes = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.lstViewVisitor, 2)
        Me.lstViewVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstViewVisitor.Location = New System.Drawing.Point(5, 37)
        Me.lstViewVisitor.MultiSelect = False
        Me.lstViewVisitor.Name = "lstViewVisitor"
        Me.TableLayoutPanel6.SetRowSpan(Me.lstViewVisitor, 13)
        Me.lstViewVisitor.ShowItemToolTips = True
        Me.lstViewVisitor.Size = New System.Drawing.Size(648, 436)
        Me.lstViewVisitor.TabIndex = 182
        Me.lstViewVisitor.UseCompatibleStateImageBehavior = False
        Me.lstViewVisitor.View = System.Windows.Forms.View.List
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 4
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.btnV8, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.lblV8, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.cboPosV8, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.lblRatV8, 3, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(661, 342)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel14.TabIndex = 9
        '
        'btnV8
        '
        Me.btnV8.BackgroundImage = CType(resources.GetObject("btnV8.BackgroundImage"), System.Drawing.Image)
        Me.btnV8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV8.ForeColor = System.Drawing.Color.White
        Me.btnV8.Location = New System.Drawing.Point(0, 0)
        Me.btnV8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV8.Name = "btnV8"
        Me.btnV8.Size = New System.Drawing.Size(32, 30)
        Me.btnV8.TabIndex = 3
        Me.btnV8.Tag = "8"
        Me.btnV8.Text = "8"
        Me.ToolTip1.SetToolTip(Me.btnV8, "8")
        Me.btnV8.UseVisualStyleBackColor = True
        '
        'lblV8
        '
        Me.lblV8.AutoSize = True
        Me.lblV8.BackColor = System.Drawing.Color.White
        Me.lblV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV8.Location = New System.Drawing.Point(35, 0)
        Me.lblV8.Name = "lblV8"
        Me.lblV8.Size = New System.Drawing.Size(154, 30)
        Me.lblV8.TabIndex = 3
        Me.lblV8.Tag = "8"
        Me.lblV8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV8
        '
        Me.cboPosV8.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV8.ForeColor = System.Drawing.Color.White
        Me.cboPosV8.FormattingEnabled = True
        Me.cboPosV8.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV8.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV8.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV8.Name = "cboPosV8"
        Me.cboPosV8.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV8.TabIndex = 3
        Me.cboPosV8.Tag = "8"
        '
        'lblRatV8
        '
        Me.lblRatV8.AutoSize = True
        Me.lblRatV8.BackColor = System.Drawing.Color.White
        Me.lblRatV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV8.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV8.Name = "lblRatV8"
        Me.lblRatV8.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV8.TabIndex = 3
        Me.lblRatV8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 4
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.btnV9, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.lblV9, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.cboPosV9, 2, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.lblRatV9, 3, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(661, 376)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 1
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel15.TabIndex = 10
        '
        'btnV9
        '
        Me.btnV9.BackgroundImage = CType(resources.GetObject("btnV9.BackgroundImage"), System.Drawing.Image)
        Me.btnV9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV9.ForeColor = System.Drawing.Color.White
        Me.btnV9.Location = New System.Drawing.Point(0, 0)
        Me.btnV9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV9.Name = "btnV9"
        Me.btnV9.Size = New System.Drawing.Size(32, 30)
        Me.btnV9.TabIndex = 3
        Me.btnV9.Tag = "9"
        Me.btnV9.Text = "9"
        Me.ToolTip1.SetToolTip(Me.btnV9, "9")
        Me.btnV9.UseVisualStyleBackColor = True
        '
        'lblV9
        '
        Me.lblV9.AutoSize = True
        Me.lblV9.BackColor = System.Drawing.Color.White
        Me.lblV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV9.Location = New System.Drawing.Point(35, 0)
        Me.lblV9.Name = "lblV9"
        Me.lblV9.Size = New System.Drawing.Size(154, 30)
        Me.lblV9.TabIndex = 3
        Me.lblV9.Tag = "9"
        Me.lblV9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV9
        '
        Me.cboPosV9.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV9.ForeColor = System.Drawing.Color.White
        Me.cboPosV9.FormattingEnabled = True
        Me.cboPosV9.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV9.Location = New System.Drawing.Point(192, 0)
        Me.cboPosV9.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV9.Name = "cboPosV9"
        Me.cboPosV9.Size = New System.Drawing.Size(48, 33)
        Me.cboPosV9.TabIndex = 3
        Me.cboPosV9.Tag = "9"
        '
        'lblRatV9
        '
        Me.lblRatV9.AutoSize = True
        Me.lblRatV9.BackColor = System.Drawing.Color.White
        Me.lblRatV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV9.Location = New System.Drawing.Point(243, 0)
        Me.lblRatV9.Name = "lblRatV9"
        Me.lblRatV9.Size = New System.Drawing.Size(75, 30)
        Me.lblRatV9.TabIndex = 3
        Me.lblRatV9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 4
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.btnVP, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.lblVP, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.lblRatVP, 3, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(661, 444)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel16.TabIndex = 11
        '
        'btnVP
        '
        Me.btnVP.BackgroundImage = CType(resources.GetObject("btnVP.BackgroundImage"), System.Drawing.Image)
        Me.btnVP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnVP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnVP.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnVP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnVP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVP.ForeColor = System.Drawing.Color.White
        Me.btnVP.Location = New System.Drawing.Point(0, 0)
        Me.btnVP.Margin = New System.Windows.Forms.Padding(0)
        Me.btnVP.Name = "btnVP"
        Me.btnVP.Size = New System.Drawing.Size(32, 30)
        Me.btnVP.TabIndex = 3
        Me.btnVP.Tag = "P"
        Me.btnVP.Text = "p"
        Me.ToolTip1.SetToolTip(Me.btnVP, "P")
        Me.btnVP.UseVisualStyleBackColor = True
        '
        'lblVP
        '
        Me.lblVP.AutoSize = True
        Me.lblVP.BackColor = System.Drawing.Color.White
        Me.lblVP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVP.Location = New System.Drawing.Point(35, 0)
        Me.lblVP.Name = "lblVP"
        Me.lblVP.Size = New System.Drawing.Size(154, 30)
        Me.lblVP.TabIndex = 3
        Me.lblVP.Tag = "10"
        Me.lblVP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatVP
        '
        Me.lblRatVP.AutoSize = True
        Me.lblRatVP.BackColor = System.Drawing.Color.White
        Me.lblRatVP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatVP.Location = New System.Drawing.Point(243, 0)
    End Sub
End Class
