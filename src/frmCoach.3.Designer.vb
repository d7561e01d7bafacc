Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoach))
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(64, 36)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(210, 36)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbBtnSave, Me.tbCboSwitch, Me.tbLblTeam, Me.tbTxtManagerName, Me.ProgressBar1, Me.tbBtnGenerateCoach, Me.tbBtnGenerateAll, Me.tbTxtInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 40)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1444, 45)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(34, 42)
        '
        'tbBtnSave
        '
        Me.tbBtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSave.Image = CType(resources.GetObject("tbBtnSave.Image"), System.Drawing.Image)
        Me.tbBtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSave.Name = "tbBtnSave"
        Me.tbBtnSave.Size = New System.Drawing.Size(34, 42)
        '
        'tbCboSwitch
        '
        Me.tbCboSwitch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbCboSwitch.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCboSwitch.Name = "tbCboSwitch"
        Me.tbCboSwitch.Size = New System.Drawing.Size(200, 45)
        '
        'tbLblTeam
        '
        Me.tbLblTeam.AutoSize = False
        Me.tbLblTeam.BackColor = System.Drawing.Color.DarkGreen
        Me.tbLblTeam.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLblTeam.ForeColor = System.Drawing.Color.White
        Me.tbLblTeam.Name = "tbLblTeam"
        Me.tbLblTeam.Size = New System.Drawing.Size(250, 34)
        '
        'tbTxtManagerName
        '
        Me.tbTxtManagerName.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtManagerName.Name = "tbTxtManagerName"
        Me.tbTxtManagerName.Size = New System.Drawing.Size(200, 45)
        Me.tbTxtManagerName.ToolTipText = "Manager Name"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 42)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'tbBtnGenerateCoach
        '
        Me.tbBtnGenerateCoach.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnGenerateCoach.Image = CType(resources.GetObject("tbBtnGenerateCoach.Image"), System.Drawing.Image)
        Me.tbBtnGenerateCoach.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnGenerateCoach.Name = "tbBtnGenerateCoach"
        Me.tbBtnGenerateCoach.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnGenerateCoach.ToolTipText = "Generate Manager"
        '
        'tbBtnGenerateAll
        '
        Me.tbBtnGenerateAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnGenerateAll.Image = CType(resources.GetObject("tbBtnGenerateAll.Image"), System.Drawing.Image)
        Me.tbBtnGenerateAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnGenerateAll.Name = "tbBtnGenerateAll"
        Me.tbBtnGenerateAll.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnGenerateAll.ToolTipText = "Generate All"
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.BackColor = System.Drawing.Color.White
        Me.tbTxtInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.Size = New System.Drawing.Size(250, 45)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 85)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1444, 726)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 38)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1436, 684)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Bunting"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox2, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox3, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox4, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox5, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox6, 8, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox7, 9, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox8, 10, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblLgBntAvg, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt100, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt010, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt001, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt110, 7, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt101, 8, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt011, 9, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLgBnt111, 10, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1428, 674)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(290, 8)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Bases Empty")
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(431, 8)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Runner on 1st")
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(572, 8)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Runner on 2nd")
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(713, 8)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 3
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Runner on 3rd")
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(854, 8)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Runners on 1st and 2nd")
        '
        'PictureBox6
        '
        Me.PictureBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(995, 8)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 5
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Runners on 1st and 3rd")
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(1136, 8)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 6
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Runners on 2nd and 3rd")
        '
        'PictureBox8
        '
        Me.PictureBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(1277, 8)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 7
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Bases Loaded")
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 10
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 10)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Dn4, 9, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Dn4, 8, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Dn4, 7, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Dn4, 6, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Dn4, 5, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Dn4, 4, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Dn4, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Dn2, 9, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Dn2, 8, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Dn2, 7, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Dn2, 6, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Dn2, 5, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Dn2, 4, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Dn2, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Dn1, 9, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Dn1, 8, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Dn1, 7, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntDn4, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntDn23, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntDn1, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntTie, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntUp1, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntUp23, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoBntUp4, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Dn1, 6, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Dn1, 5, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Dn1, 4, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Dn1, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Tie, 9, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Tie, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Tie, 7, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Tie, 6, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Tie, 5, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Tie, 4, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Tie, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Up1, 9, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Up1, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Up1, 7, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Up1, 6, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Up1, 5, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Up1, 4, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Up1, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Up2, 9, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Up2, 8, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Up2, 7, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Up2, 6, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Up2, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Up2, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Up2, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs111Up4, 9, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs011Up4, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs101Up4, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs110Up4, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs001Up4, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs010Up4, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.trkBunt0Outs100Up4, 3, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(8, 73)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel2, 4)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1410, 260)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'trkBunt0Outs111Dn4
        '
        Me.trkBunt0Outs111Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Dn4.LargeChange = 2
        Me.trkBunt0Outs111Dn4.Location = New System.Drawing.Point(1273, 223)
        Me.trkBunt0Outs111Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Dn4.Minimum = -10
        Me.trkBunt0Outs111Dn4.Name = "trkBunt0Outs111Dn4"
        Me.trkBunt0Outs111Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Dn4.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Dn4, "0")
        '
        'trkBunt0Outs011Dn4
        '
        Me.trkBunt0Outs011Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Dn4.LargeChange = 2
        Me.trkBunt0Outs011Dn4.Location = New System.Drawing.Point(1132, 223)
        Me.trkBunt0Outs011Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Dn4.Minimum = -10
        Me.trkBunt0Outs011Dn4.Name = "trkBunt0Outs011Dn4"
        Me.trkBunt0Outs011Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Dn4.TabIndex = 58
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Dn4, "0")
        '
        'trkBunt0Outs101Dn4
        '
        Me.trkBunt0Outs101Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Dn4.LargeChange = 2
        Me.trkBunt0Outs101Dn4.Location = New System.Drawing.Point(991, 223)
        Me.trkBunt0Outs101Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Dn4.Minimum = -10
        Me.trkBunt0Outs101Dn4.Name = "trkBunt0Outs101Dn4"
        Me.trkBunt0Outs101Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Dn4.TabIndex = 57
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Dn4, "0")
        '
        'trkBunt0Outs110Dn4
        '
        Me.trkBunt0Outs110Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Dn4.LargeChange = 2
        Me.trkBunt0Outs110Dn4.Location = New System.Drawing.Point(850, 223)
        Me.trkBunt0Outs110Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Dn4.Minimum = -10
        Me.trkBunt0Outs110Dn4.Name = "trkBunt0Outs110Dn4"
        Me.trkBunt0Outs110Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Dn4.TabIndex = 56
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Dn4, "0")
        '
        'trkBunt0Outs001Dn4
        '
        Me.trkBunt0Outs001Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Dn4.LargeChange = 2
        Me.trkBunt0Outs001Dn4.Location = New System.Drawing.Point(709, 223)
        Me.trkBunt0Outs001Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Dn4.Minimum = -10
        Me.trkBunt0Outs001Dn4.Name = "trkBunt0Outs001Dn4"
        Me.trkBunt0Outs001Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Dn4.TabIndex = 55
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Dn4, "0")
        '
        'trkBunt0Outs010Dn4
        '
        Me.trkBunt0Outs010Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Dn4.LargeChange = 2
        Me.trkBunt0Outs010Dn4.Location = New System.Drawing.Point(568, 223)
        Me.trkBunt0Outs010Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Dn4.Minimum = -10
        Me.trkBunt0Outs010Dn4.Name = "trkBunt0Outs010Dn4"
        Me.trkBunt0Outs010Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Dn4.TabIndex = 54
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Dn4, "0")
        '
        'trkBunt0Outs100Dn4
        '
        Me.trkBunt0Outs100Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Dn4.LargeChange = 2
        Me.trkBunt0Outs100Dn4.Location = New System.Drawing.Point(427, 223)
        Me.trkBunt0Outs100Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Dn4.Minimum = -10
        Me.trkBunt0Outs100Dn4.Name = "trkBunt0Outs100Dn4"
        Me.trkBunt0Outs100Dn4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Dn4.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Dn4, "0")
        '
        'trkBunt0Outs111Dn2
        '
        Me.trkBunt0Outs111Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Dn2.LargeChange = 2
        Me.trkBunt0Outs111Dn2.Location = New System.Drawing.Point(1273, 187)
        Me.trkBunt0Outs111Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Dn2.Minimum = -10
        Me.trkBunt0Outs111Dn2.Name = "trkBunt0Outs111Dn2"
        Me.trkBunt0Outs111Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Dn2.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Dn2, "0")
        '
        'trkBunt0Outs011Dn2
        '
        Me.trkBunt0Outs011Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Dn2.LargeChange = 2
        Me.trkBunt0Outs011Dn2.Location = New System.Drawing.Point(1132, 187)
        Me.trkBunt0Outs011Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Dn2.Minimum = -10
        Me.trkBunt0Outs011Dn2.Name = "trkBunt0Outs011Dn2"
        Me.trkBunt0Outs011Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Dn2.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Dn2, "0")
        '
        'trkBunt0Outs101Dn2
        '
        Me.trkBunt0Outs101Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Dn2.LargeChange = 2
        Me.trkBunt0Outs101Dn2.Location = New System.Drawing.Point(991, 187)
        Me.trkBunt0Outs101Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Dn2.Minimum = -10
        Me.trkBunt0Outs101Dn2.Name = "trkBunt0Outs101Dn2"
        Me.trkBunt0Outs101Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Dn2.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Dn2, "0")
        '
        'trkBunt0Outs110Dn2
        '
        Me.trkBunt0Outs110Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Dn2.LargeChange = 2
        Me.trkBunt0Outs110Dn2.Location = New System.Drawing.Point(850, 187)
        Me.trkBunt0Outs110Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Dn2.Minimum = -10
        Me.trkBunt0Outs110Dn2.Name = "trkBunt0Outs110Dn2"
        Me.trkBunt0Outs110Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Dn2.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Dn2, "0")
        '
        'trkBunt0Outs001Dn2
        '
        Me.trkBunt0Outs001Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Dn2.LargeChange = 2
        Me.trkBunt0Outs001Dn2.Location = New System.Drawing.Point(709, 187)
        Me.trkBunt0Outs001Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Dn2.Minimum = -10
        Me.trkBunt0Outs001Dn2.Name = "trkBunt0Outs001Dn2"
        Me.trkBunt0Outs001Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Dn2.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Dn2, "0")
        '
        'trkBunt0Outs010Dn2
        '
        Me.trkBunt0Outs010Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Dn2.LargeChange = 2
        Me.trkBunt0Outs010Dn2.Location = New System.Drawing.Point(568, 187)
        Me.trkBunt0Outs010Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Dn2.Minimum = -10
        Me.trkBunt0Outs010Dn2.Name = "trkBunt0Outs010Dn2"
        Me.trkBunt0Outs010Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Dn2.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Dn2, "0")
        '
        'trkBunt0Outs100Dn2
        '
        Me.trkBunt0Outs100Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Dn2.LargeChange = 2
        Me.trkBunt0Outs100Dn2.Location = New System.Drawing.Point(427, 187)
        Me.trkBunt0Outs100Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Dn2.Minimum = -10
        Me.trkBunt0Outs100Dn2.Name = "trkBunt0Outs100Dn2"
        Me.trkBunt0Outs100Dn2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Dn2.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Dn2, "0")
        '
        'trkBunt0Outs111Dn1
        '
        Me.trkBunt0Outs111Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Dn1.LargeChange = 2
        Me.trkBunt0Outs111Dn1.Location = New System.Drawing.Point(1273, 151)
        Me.trkBunt0Outs111Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Dn1.Minimum = -10
        Me.trkBunt0Outs111Dn1.Name = "trkBunt0Outs111Dn1"
        Me.trkBunt0Outs111Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Dn1.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Dn1, "0")
        '
        'trkBunt0Outs011Dn1
        '
        Me.trkBunt0Outs011Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Dn1.LargeChange = 2
        Me.trkBunt0Outs011Dn1.Location = New System.Drawing.Point(1132, 151)
        Me.trkBunt0Outs011Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Dn1.Minimum = -10
        Me.trkBunt0Outs011Dn1.Name = "trkBunt0Outs011Dn1"
        Me.trkBunt0Outs011Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Dn1.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Dn1, "0")
        '
        'trkBunt0Outs101Dn1
        '
        Me.trkBunt0Outs101Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Dn1.LargeChange = 2
        Me.trkBunt0Outs101Dn1.Location = New System.Drawing.Point(991, 151)
        Me.trkBunt0Outs101Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Dn1.Minimum = -10
        Me.trkBunt0Outs101Dn1.Name = "trkBunt0Outs101Dn1"
        Me.trkBunt0Outs101Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Dn1.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Dn1, "0")
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Khaki
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 2)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label1, 7)
        Me.Label1.Size = New System.Drawing.Size(141, 252)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Team Adjustments:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoBntDn4
        '
        Me.rdoBntDn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntDn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntDn4.AutoSize = True
        Me.rdoBntDn4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntDn4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntDn4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntDn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntDn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntDn4.Location = New System.Drawing.Point(141, 218)
        Me.rdoBntDn4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntDn4.Name = "rdoBntDn4"
        Me.rdoBntDn4.Size = New System.Drawing.Size(141, 36)
        Me.rdoBntDn4.TabIndex = 73
        Me.rdoBntDn4.Tag = "6"
        Me.rdoBntDn4.Text = "Dn 4+"
        Me.rdoBntDn4.UseVisualStyleBackColor = True
        '
        'rdoBntDn23
        '
        Me.rdoBntDn23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntDn23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntDn23.AutoSize = True
        Me.rdoBntDn23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntDn23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntDn23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntDn23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntDn23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntDn23.Location = New System.Drawing.Point(141, 182)
        Me.rdoBntDn23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntDn23.Name = "rdoBntDn23"
        Me.rdoBntDn23.Size = New System.Drawing.Size(141, 36)
        Me.rdoBntDn23.TabIndex = 72
        Me.rdoBntDn23.Tag = "5"
        Me.rdoBntDn23.Text = "Dn 2-3"
        Me.rdoBntDn23.UseVisualStyleBackColor = True
        '
        'rdoBntDn1
        '
        Me.rdoBntDn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntDn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntDn1.AutoSize = True
        Me.rdoBntDn1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntDn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntDn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntDn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntDn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntDn1.Location = New System.Drawing.Point(141, 146)
        Me.rdoBntDn1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntDn1.Name = "rdoBntDn1"
        Me.rdoBntDn1.Size = New System.Drawing.Size(141, 36)
        Me.rdoBntDn1.TabIndex = 71
        Me.rdoBntDn1.Tag = "4"
        Me.rdoBntDn1.Text = "Dn 1"
        Me.rdoBntDn1.UseVisualStyleBackColor = True
        '
        'rdoBntTie
        '
        Me.rdoBntTie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntTie.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntTie.AutoSize = True
        Me.rdoBntTie.Checked = True
        Me.rdoBntTie.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntTie.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntTie.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntTie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntTie.Location = New System.Drawing.Point(141, 110)
        Me.rdoBntTie.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntTie.Name = "rdoBntTie"
        Me.rdoBntTie.Size = New System.Drawing.Size(141, 36)
        Me.rdoBntTie.TabIndex = 70
        Me.rdoBntTie.TabStop = True
        Me.rdoBntTie.Text = "Tie"
        Me.rdoBntTie.UseVisualStyleBackColor = True
        '
        'rdoBntUp1
        '
        Me.rdoBntUp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntUp1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntUp1.AutoSize = True
        Me.rdoBntUp1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntUp1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntUp1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntUp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntUp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntUp1.Location = New System.Drawing.Point(141, 74)
        Me.rdoBntUp1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntUp1.Name = "rdoBntUp1"
        Me.rdoBntUp1.Size = New System.Drawing.Size(141, 36)
        Me.rdoBntUp1.TabIndex = 69
        Me.rdoBntUp1.Tag = "1"
        Me.rdoBntUp1.Text = "Up 1"
        Me.rdoBntUp1.UseVisualStyleBackColor = True
        '
        'rdoBntUp23
        '
        Me.rdoBntUp23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntUp23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntUp23.AutoSize = True
        Me.rdoBntUp23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntUp23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntUp23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntUp23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntUp23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntUp23.Location = New System.Drawing.Point(141, 38)
        Me.rdoBntUp23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntUp23.Name = "rdoBntUp23"
        Me.rdoBntUp23.Size = New System.Drawing.Size(141, 36)
        Me.rdoBntUp23.TabIndex = 68
        Me.rdoBntUp23.Tag = "2"
        Me.rdoBntUp23.Text = "Up 2-3"
        Me.rdoBntUp23.UseVisualStyleBackColor = True
        '
        'rdoBntUp4
        '
        Me.rdoBntUp4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoBntUp4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoBntUp4.AutoSize = True
        Me.rdoBntUp4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoBntUp4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoBntUp4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoBntUp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoBntUp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBntUp4.Location = New System.Drawing.Point(141, 2)
        Me.rdoBntUp4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoBntUp4.Name = "rdoBntUp4"
        Me.rdoBntUp4.Size = New System.Drawing.Size(141, 36)
    End Sub

End Class
