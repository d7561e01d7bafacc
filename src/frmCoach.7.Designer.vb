Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoach))
        '
        'chkPullStarterIgnoreNoHitter
        '
        chkPullStarterIgnoreNoHitter.Name = "chkPullStarterIgnoreNoHitter"
        chkPullStarterIgnoreNoHitter.Size = New System.Drawing.Size(417, 62)
        chkPullStarterIgnoreNoHitter.TabIndex = 8
        chkPullStarterIgnoreNoHitter.Text = "Throwing no-hitter"
        chkPullStarterIgnoreNoHitter.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Label99.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label99.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(Label99, 3)
        Label99.Location = New System.Drawing.Point(152, 470)
        Label99.Name = "Label99"
        Label99.Size = New System.Drawing.Size(417, 66)
        Label99.TabIndex = 6
        Label99.Text = "Ignore above if:"
        Label99.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'chkPullStarter9th
        '
        chkPullStarter9th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        chkPullStarter9th.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(chkPullStarter9th, 3)
        chkPullStarter9th.Location = New System.Drawing.Point(293, 406)
        chkPullStarter9th.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        chkPullStarter9th.Name = "chkPullStarter9th"
        chkPullStarter9th.Size = New System.Drawing.Size(417, 62)
        chkPullStarter9th.TabIndex = 7
        chkPullStarter9th.Text = "In 9+ inning if in save situation"
        chkPullStarter9th.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Label97.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label97.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(Label97, 3)
        Label97.Location = New System.Drawing.Point(293, 338)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(417, 66)
        Label97.TabIndex = 2
        Label97.Text = "After exceeding pitches by _%"
        Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Label93.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label93.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(Label93, 3)
        Label93.Location = New System.Drawing.Point(293, 272)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(417, 66)
        Label93.TabIndex = 1
        Label93.Text = "After allowing _ runs"
        Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPullStarterPitches
        '
        numPullStarterPitches.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numPullStarterPitches.Location = New System.Drawing.Point(152, 340)
        numPullStarterPitches.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        numPullStarterPitches.Minimum = New Decimal(New Integer() {20, 0, 0, -2147483648})
        numPullStarterPitches.Name = "numPullStarterPitches"
        numPullStarterPitches.Size = New System.Drawing.Size(135, 35)
        numPullStarterPitches.TabIndex = 4
        numPullStarterPitches.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numPullStarterRuns
        '
        numPullStarterRuns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numPullStarterRuns.Location = New System.Drawing.Point(152, 274)
        numPullStarterRuns.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        numPullStarterRuns.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        numPullStarterRuns.Name = "numPullStarterRuns"
        numPullStarterRuns.Size = New System.Drawing.Size(135, 35)
        numPullStarterRuns.TabIndex = 3
        numPullStarterRuns.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label83
        '
        Label83.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label83.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(Label83, 2)
        Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label83.Location = New System.Drawing.Point(152, 206)
        Label83.Name = "Label83"
        Label83.Size = New System.Drawing.Size(276, 66)
        Label83.TabIndex = 0
        Label83.Text = "Pull Starter:"
        Label83.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel1
        '
        TableLayoutPanel44.SetColumnSpan(Panel1, 3)
        Panel1.Controls.Add(TableLayoutPanel47)
        Panel1.Location = New System.Drawing.Point(998, 274)
        Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Panel1.Name = "Panel1"
        TableLayoutPanel44.SetRowSpan(Panel1, 2)
        Panel1.Size = New System.Drawing.Size(411, 125)
        Panel1.TabIndex = 13
        '
        'TableLayoutPanel47
        '
        TableLayoutPanel47.ColumnCount = 1
        TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        TableLayoutPanel47.Controls.Add(rdoCloserAny, 0, 1)
        TableLayoutPanel47.Controls.Add(rdoCloser9Inning, 0, 0)
        TableLayoutPanel47.Controls.Add(rdoCloserAnySituation, 0, 2)
        TableLayoutPanel47.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel47.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel47.Margin = New System.Windows.Forms.Padding(0)
        TableLayoutPanel47.Name = "TableLayoutPanel47"
        TableLayoutPanel47.RowCount = 3
        TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        TableLayoutPanel47.Size = New System.Drawing.Size(411, 125)
        TableLayoutPanel47.TabIndex = 0
        '
        'rdoCloserAny
        '
        rdoCloserAny.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        rdoCloserAny.AutoSize = True
        rdoCloserAny.Location = New System.Drawing.Point(3, 43)
        rdoCloserAny.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        rdoCloserAny.Name = "rdoCloserAny"
        rdoCloserAny.Size = New System.Drawing.Size(405, 37)
        rdoCloserAny.TabIndex = 1
        rdoCloserAny.TabStop = True
        rdoCloserAny.Text = "8th Inning or later Save Situations"
        rdoCloserAny.UseVisualStyleBackColor = True
        '
        'rdoCloser9Inning
        '
        rdoCloser9Inning.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        rdoCloser9Inning.AutoSize = True
        rdoCloser9Inning.Location = New System.Drawing.Point(3, 2)
        rdoCloser9Inning.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        rdoCloser9Inning.Name = "rdoCloser9Inning"
        rdoCloser9Inning.Size = New System.Drawing.Size(405, 37)
        rdoCloser9Inning.TabIndex = 0
        rdoCloser9Inning.TabStop = True
        rdoCloser9Inning.Text = "Only in 9th Inning Save Situations"
        rdoCloser9Inning.UseVisualStyleBackColor = True
        '
        'rdoCloserAnySituation
        '
        rdoCloserAnySituation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        rdoCloserAnySituation.AutoSize = True
        rdoCloserAnySituation.Location = New System.Drawing.Point(3, 84)
        rdoCloserAnySituation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        rdoCloserAnySituation.Name = "rdoCloserAnySituation"
        rdoCloserAnySituation.Size = New System.Drawing.Size(405, 39)
        rdoCloserAnySituation.TabIndex = 48
        rdoCloserAnySituation.TabStop = True
        rdoCloserAnySituation.Text = "7th Inning or later Save Situations"
        rdoCloserAnySituation.UseVisualStyleBackColor = True
        '
        'Label98
        '
        Label98.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label98.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(Label98, 2)
        Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.Location = New System.Drawing.Point(857, 206)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(276, 66)
        Label98.TabIndex = 10
        Label98.Text = "Use Closer:"
        Label98.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TableLayoutPanel51
        '
        TableLayoutPanel51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        TableLayoutPanel51.ColumnCount = 8
        TableLayoutPanel44.SetColumnSpan(TableLayoutPanel51, 8)
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        TableLayoutPanel51.Controls.Add(trkIBB000, 0, 0)
        TableLayoutPanel51.Controls.Add(trkIBB100, 1, 0)
        TableLayoutPanel51.Controls.Add(trkIBB010, 2, 0)
        TableLayoutPanel51.Controls.Add(trkIBB001, 3, 0)
        TableLayoutPanel51.Controls.Add(trkIBB110, 4, 0)
        TableLayoutPanel51.Controls.Add(trkIBB101, 5, 0)
        TableLayoutPanel51.Controls.Add(trkIBB011, 6, 0)
        TableLayoutPanel51.Controls.Add(trkIBB111, 7, 0)
        TableLayoutPanel51.Location = New System.Drawing.Point(293, 76)
        TableLayoutPanel51.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TableLayoutPanel51.Name = "TableLayoutPanel51"
        TableLayoutPanel51.RowCount = 2
        TableLayoutPanel51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        TableLayoutPanel51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        TableLayoutPanel51.Size = New System.Drawing.Size(1122, 62)
        TableLayoutPanel51.TabIndex = 35
        '
        'trkIBB000
        '
        trkIBB000.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB000.BackColor = System.Drawing.Color.DarkGreen
        trkIBB000.LargeChange = 2
        trkIBB000.Location = New System.Drawing.Point(4, 5)
        trkIBB000.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB000.Minimum = -10
        trkIBB000.Name = "trkIBB000"
        trkIBB000.Size = New System.Drawing.Size(132, 27)
        trkIBB000.TabIndex = 27
        ToolTip1.SetToolTip(trkIBB000, "0")
        '
        'trkIBB100
        '
        trkIBB100.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB100.BackColor = System.Drawing.Color.DarkGreen
        trkIBB100.LargeChange = 2
        trkIBB100.Location = New System.Drawing.Point(144, 5)
        trkIBB100.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB100.Minimum = -10
        trkIBB100.Name = "trkIBB100"
        trkIBB100.Size = New System.Drawing.Size(132, 27)
        trkIBB100.TabIndex = 28
        ToolTip1.SetToolTip(trkIBB100, "0")
        '
        'trkIBB010
        '
        trkIBB010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB010.BackColor = System.Drawing.Color.DarkGreen
        trkIBB010.LargeChange = 2
        trkIBB010.Location = New System.Drawing.Point(284, 5)
        trkIBB010.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB010.Minimum = -10
        trkIBB010.Name = "trkIBB010"
        trkIBB010.Size = New System.Drawing.Size(132, 27)
        trkIBB010.TabIndex = 29
        ToolTip1.SetToolTip(trkIBB010, "0")
        '
        'trkIBB001
        '
        trkIBB001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB001.BackColor = System.Drawing.Color.DarkGreen
        trkIBB001.LargeChange = 2
        trkIBB001.Location = New System.Drawing.Point(424, 5)
        trkIBB001.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB001.Minimum = -10
        trkIBB001.Name = "trkIBB001"
        trkIBB001.Size = New System.Drawing.Size(132, 27)
        trkIBB001.TabIndex = 30
        ToolTip1.SetToolTip(trkIBB001, "0")
        '
        'trkIBB110
        '
        trkIBB110.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB110.BackColor = System.Drawing.Color.DarkGreen
        trkIBB110.LargeChange = 2
        trkIBB110.Location = New System.Drawing.Point(564, 5)
        trkIBB110.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB110.Minimum = -10
        trkIBB110.Name = "trkIBB110"
        trkIBB110.Size = New System.Drawing.Size(132, 27)
        trkIBB110.TabIndex = 31
        ToolTip1.SetToolTip(trkIBB110, "0")
        '
        'trkIBB101
        '
        trkIBB101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB101.BackColor = System.Drawing.Color.DarkGreen
        trkIBB101.LargeChange = 2
        trkIBB101.Location = New System.Drawing.Point(704, 5)
        trkIBB101.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB101.Minimum = -10
        trkIBB101.Name = "trkIBB101"
        trkIBB101.Size = New System.Drawing.Size(132, 27)
        trkIBB101.TabIndex = 32
        ToolTip1.SetToolTip(trkIBB101, "0")
        '
        'trkIBB011
        '
        trkIBB011.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB011.BackColor = System.Drawing.Color.DarkGreen
        trkIBB011.LargeChange = 2
        trkIBB011.Location = New System.Drawing.Point(844, 5)
        trkIBB011.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB011.Minimum = -10
        trkIBB011.Name = "trkIBB011"
        trkIBB011.Size = New System.Drawing.Size(132, 27)
        trkIBB011.TabIndex = 33
        ToolTip1.SetToolTip(trkIBB011, "0")
        '
        'trkIBB111
        '
        trkIBB111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        trkIBB111.BackColor = System.Drawing.Color.DarkGreen
        trkIBB111.LargeChange = 2
        trkIBB111.Location = New System.Drawing.Point(984, 5)
        trkIBB111.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        trkIBB111.Minimum = -10
        trkIBB111.Name = "trkIBB111"
        trkIBB111.Size = New System.Drawing.Size(134, 27)
        trkIBB111.TabIndex = 34
        ToolTip1.SetToolTip(trkIBB111, "0")
        '
        'PictureBox36
        '
        PictureBox36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        PictureBox36.Location = New System.Drawing.Point(854, 8)
        PictureBox36.Margin = New System.Windows.Forms.Padding(0)
        PictureBox36.Name = "PictureBox36"
        PictureBox36.Size = New System.Drawing.Size(141, 66)
        PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox36.TabIndex = 22
        PictureBox36.TabStop = False
        ToolTip1.SetToolTip(PictureBox36, "Runners on 1st and 2nd")
        '
        'PictureBox34
        '
        PictureBox34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        PictureBox34.Location = New System.Drawing.Point(1136, 8)
        PictureBox34.Margin = New System.Windows.Forms.Padding(0)
        PictureBox34.Name = "PictureBox34"
        PictureBox34.Size = New System.Drawing.Size(141, 66)
        PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox34.TabIndex = 24
        PictureBox34.TabStop = False
        ToolTip1.SetToolTip(PictureBox34, "Runners on 2nd and 3rd")
        '
        'txtLgIBB000
        '
        txtLgIBB000.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB000.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB000.Location = New System.Drawing.Point(293, 144)
        txtLgIBB000.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB000.Name = "txtLgIBB000"
        txtLgIBB000.Size = New System.Drawing.Size(135, 35)
        txtLgIBB000.TabIndex = 36
        txtLgIBB000.Text = "0"
        txtLgIBB000.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB000, "League Avg per 1000")
        '
        'txtLgIBB100
        '
        txtLgIBB100.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB100.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB100.Location = New System.Drawing.Point(434, 144)
        txtLgIBB100.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB100.Name = "txtLgIBB100"
        txtLgIBB100.Size = New System.Drawing.Size(135, 35)
        txtLgIBB100.TabIndex = 37
        txtLgIBB100.Text = "0"
        txtLgIBB100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB100, "League Avg per 1000")
        '
        'txtLgIBB010
        '
        txtLgIBB010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB010.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB010.Location = New System.Drawing.Point(575, 144)
        txtLgIBB010.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB010.Name = "txtLgIBB010"
        txtLgIBB010.Size = New System.Drawing.Size(135, 35)
        txtLgIBB010.TabIndex = 38
        txtLgIBB010.Text = "0"
        txtLgIBB010.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB010, "League Avg per 1000")
        '
        'txtLgIBB001
        '
        txtLgIBB001.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB001.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB001.Location = New System.Drawing.Point(716, 144)
        txtLgIBB001.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB001.Name = "txtLgIBB001"
        txtLgIBB001.Size = New System.Drawing.Size(135, 35)
        txtLgIBB001.TabIndex = 39
        txtLgIBB001.Text = "0"
        txtLgIBB001.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB001, "League Avg per 1000")
        '
        'txtLgIBB110
        '
        txtLgIBB110.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB110.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB110.Location = New System.Drawing.Point(857, 144)
        txtLgIBB110.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB110.Name = "txtLgIBB110"
        txtLgIBB110.Size = New System.Drawing.Size(135, 35)
        txtLgIBB110.TabIndex = 40
        txtLgIBB110.Text = "0"
        txtLgIBB110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB110, "League Avg per 1000")
        '
        'txtLgIBB101
        '
        txtLgIBB101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB101.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB101.Location = New System.Drawing.Point(998, 144)
        txtLgIBB101.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB101.Name = "txtLgIBB101"
        txtLgIBB101.Size = New System.Drawing.Size(135, 35)
        txtLgIBB101.TabIndex = 41
        txtLgIBB101.Text = "0"
        txtLgIBB101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB101, "League Avg per 1000")
        '
        'txtLgIBB011
        '
        txtLgIBB011.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB011.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB011.Location = New System.Drawing.Point(1139, 144)
        txtLgIBB011.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB011.Name = "txtLgIBB011"
        txtLgIBB011.Size = New System.Drawing.Size(135, 35)
        txtLgIBB011.TabIndex = 42
        txtLgIBB011.Text = "0"
        txtLgIBB011.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB011, "League Avg per 1000")
        '
        'txtLgIBB111
        '
        txtLgIBB111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        txtLgIBB111.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtLgIBB111.Location = New System.Drawing.Point(1280, 144)
        txtLgIBB111.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        txtLgIBB111.Name = "txtLgIBB111"
        txtLgIBB111.Size = New System.Drawing.Size(135, 35)
        txtLgIBB111.TabIndex = 43
        txtLgIBB111.Text = "0"
        txtLgIBB111.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ToolTip1.SetToolTip(txtLgIBB111, "League Avg per 1000")
        '
        'Label115
        '
        Label115.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label115.AutoSize = True
        Label115.BackColor = System.Drawing.Color.Gold
        TableLayoutPanel44.SetColumnSpan(Label115, 2)
        Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label115.Location = New System.Drawing.Point(8, 140)
        Label115.Margin = New System.Windows.Forms.Padding(0)
        Label115.Name = "Label115"
        Label115.Size = New System.Drawing.Size(282, 66)
        Label115.TabIndex = 44
        Label115.Text = "Lg Avg/1000:"
        Label115.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label114
        '
        Label114.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label114.AutoSize = True
        Label114.BackColor = System.Drawing.Color.DarkGreen
        TableLayoutPanel44.SetColumnSpan(Label114, 2)
        Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label114.ForeColor = System.Drawing.Color.White
        Label114.Location = New System.Drawing.Point(8, 8)
        Label114.Margin = New System.Windows.Forms.Padding(0)
        Label114.Name = "Label114"
        Label114.Size = New System.Drawing.Size(282, 66)
        Label114.TabIndex = 26
        Label114.Text = "Intentional BB"
        Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Label44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label44.AutoSize = True
        Label44.BackColor = System.Drawing.Color.Khaki
        TableLayoutPanel44.SetColumnSpan(Label44, 2)
        Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label44.ForeColor = System.Drawing.Color.Black
        Label44.Location = New System.Drawing.Point(8, 74)
        Label44.Margin = New System.Windows.Forms.Padding(0)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(282, 66)
        Label44.TabIndex = 45
        Label44.Text = "Team Adjustments:"
        Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Label46.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label46.AutoSize = True
        TableLayoutPanel44.SetColumnSpan(Label46, 3)
        Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label46.Location = New System.Drawing.Point(857, 470)
        Label46.Name = "Label46"
        Label46.Size = New System.Drawing.Size(417, 66)
        Label46.TabIndex = 46
        Label46.Text = "Starting Pitchers in Rotation:"
        Label46.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'numStartingPitchersInRotation
        '
        numStartingPitchersInRotation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numStartingPitchersInRotation.Location = New System.Drawing.Point(998, 538)
        numStartingPitchersInRotation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        numStartingPitchersInRotation.Maximum = New Decimal(New Integer() {7, 0, 0, 0})
        numStartingPitchersInRotation.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        numStartingPitchersInRotation.Name = "numStartingPitchersInRotation"
        numStartingPitchersInRotation.Size = New System.Drawing.Size(135, 35)
        numStartingPitchersInRotation.TabIndex = 47
        numStartingPitchersInRotation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        numStartingPitchersInRotation.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'TabPage6
        '
        TabPage6.Controls.Add(TextBox1)
        TabPage6.Location = New System.Drawing.Point(4, 38)
        TabPage6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        TabPage6.Name = "TabPage6"
        TabPage6.Size = New System.Drawing.Size(1436, 684)
        TabPage6.TabIndex = 5
        TabPage6.Text = "Notes"
        TabPage6.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        TextBox1.BackColor = System.Drawing.Color.White
        TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        TextBox1.ForeColor = System.Drawing.Color.Black
        TextBox1.Location = New System.Drawing.Point(0, 0)
        TextBox1.Margin = New System.Windows.Forms.Padding(8)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(1436, 684)
        TextBox1.TabIndex = 0
        TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'TabPage8
        '
        TabPage8.Controls.Add(TableLayoutPanel53)
        TabPage8.Location = New System.Drawing.Point(4, 38)
        TabPage8.Name = "TabPage8"
        TabPage8.Size = New System.Drawing.Size(1436, 684)
        TabPage8.TabIndex = 7
        TabPage8.Text = "Mods"
        TabPage8.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel53
        '
        TableLayoutPanel53.ColumnCount = 12
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        TableLayoutPanel53.Controls.Add(numModBunt, 2, 2)
        TableLayoutPanel53.Controls.Add(Label4, 1, 2)
        TableLayoutPanel53.Controls.Add(Label6, 1, 3)
        TableLayoutPanel53.Controls.Add(Label7, 1, 4)
        TableLayoutPanel53.Controls.Add(Label15, 1, 5)
        TableLayoutPanel53.Controls.Add(numModHnR, 2, 3)
        TableLayoutPanel53.Controls.Add(numModSB, 2, 4)
        TableLayoutPanel53.Controls.Add(numModRun, 2, 5)
        TableLayoutPanel53.Controls.Add(numModInfieldIn, 5, 2)
        TableLayoutPanel53.Controls.Add(Label16, 4, 2)
        TableLayoutPanel53.Controls.Add(btnSaveMods, 10, 1)
        TableLayoutPanel53.Controls.Add(Label17, 4, 4)
        TableLayoutPanel53.Controls.Add(numModIBB, 5, 4)
        TableLayoutPanel53.Controls.Add(Label19, 4, 5)
        TableLayoutPanel53.Controls.Add(Label20, 5, 6)
        TableLayoutPanel53.Controls.Add(numModExceedPitchCountCapMax, 6, 6)
        TableLayoutPanel53.Controls.Add(Label21, 5, 7)
        TableLayoutPanel53.Controls.Add(numModExceedPitchCountCapMin, 6, 7)
        TableLayoutPanel53.Controls.Add(numModExceedPitches, 6, 5)
        TableLayoutPanel53.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel53.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel53.Name = "TableLayoutPanel53"
        TableLayoutPanel53.RowCount = 12
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 9.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        TableLayoutPanel53.Size = New System.Drawing.Size(1436, 684)
        TableLayoutPanel53.TabIndex = 0
        '
        'numModBunt
        '
        numModBunt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numModBunt.DecimalPlaces = 2
        numModBunt.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        numModBunt.Location = New System.Drawing.Point(153, 78)
        numModBunt.Name = "numModBunt"
        numModBunt.Size = New System.Drawing.Size(136, 35)
        numModBunt.TabIndex = 0
        numModBunt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(11, 75)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(136, 66)
        Label4.TabIndex = 1
        Label4.Text = "Bunting:"
        Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        ToolTip1.SetToolTip(Label4, "League Bunting Multiplier")
        '
        'Label6
        '
        Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(11, 141)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(136, 66)
        Label6.TabIndex = 2
        Label6.Text = "Hit and Run:"
        Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        ToolTip1.SetToolTip(Label6, "League Hit and Run Multiplier")
        '
        'Label7
        '
        Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(11, 207)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(136, 66)
        Label7.TabIndex = 3
        Label7.Text = "Stealing:"
        Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        ToolTip1.SetToolTip(Label7, "League Stealing Multiplier")
        '
        'Label15
        '
        Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label15.AutoSize = True
        Label15.Location = New System.Drawing.Point(11, 273)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(136, 66)
        Label15.TabIndex = 4
        Label15.Text = "Running:"
        Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        ToolTip1.SetToolTip(Label15, "League Running Multiplier")
        '
        'numModHnR
        '
        numModHnR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numModHnR.DecimalPlaces = 2
        numModHnR.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        numModHnR.Location = New System.Drawing.Point(153, 144)
        numModHnR.Name = "numModHnR"
        numModHnR.Size = New System.Drawing.Size(136, 35)
        numModHnR.TabIndex = 5
        numModHnR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numModSB
        '
        numModSB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numModSB.DecimalPlaces = 2
        numModSB.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        numModSB.Location = New System.Drawing.Point(153, 210)
        numModSB.Name = "numModSB"
        numModSB.Size = New System.Drawing.Size(136, 35)
        numModSB.TabIndex = 6
        numModSB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numModRun
        '
        numModRun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numModRun.DecimalPlaces = 2
        numModRun.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        numModRun.Location = New System.Drawing.Point(153, 276)
        numModRun.Name = "numModRun"
        numModRun.Size = New System.Drawing.Size(136, 35)
        numModRun.TabIndex = 7
        numModRun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numModInfieldIn
        '
        numModInfieldIn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numModInfieldIn.DecimalPlaces = 2
        numModInfieldIn.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        numModInfieldIn.Location = New System.Drawing.Point(579, 78)
        numModInfieldIn.Name = "numModInfieldIn"
        numModInfieldIn.Size = New System.Drawing.Size(136, 35)
        numModInfieldIn.TabIndex = 8
        numModInfieldIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(437, 75)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(136, 66)
        Label16.TabIndex = 10
        Label16.Text = "Infield In:"
        Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        ToolTip1.SetToolTip(Label16, "League Defense Multiplier")
        '
        'btnSaveMods
        '
        btnSaveMods.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        btnSaveMods.BackgroundImage = CType(resources.GetObject("btnSaveMods.BackgroundImage"), System.Drawing.Image)
        btnSaveMods.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        btnSaveMods.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        btnSaveMods.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        btnSaveMods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSaveMods.Location = New System.Drawing.Point(1289, 12)
        btnSaveMods.Name = "btnSaveMods"
        btnSaveMods.Size = New System.Drawing.Size(136, 60)
        btnSaveMods.TabIndex = 12
        ToolTip1.SetToolTip(btnSaveMods, "Save Modifications")
        btnSaveMods.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(437, 207)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(136, 66)
        Label17.TabIndex = 11
        Label17.Text = "Intentional Walk:"
        Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        ToolTip1.SetToolTip(Label17, "League Pitching Multiplier")
        '
        'numModIBB
        '
        numModIBB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        numModIBB.DecimalPlaces = 2
        numModIBB.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        numModIBB.Location = New System.Drawing.Point(579, 210)
        numModIBB.Name = "numModIBB"
        numModIBB.Size = New System.Drawing.Size(136, 35)
        numModIBB.TabIndex = 9
        numModIBB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label19.AutoSize = True
        TableLayoutPanel53.SetColumnSpan(Label19, 2)
    End Sub

End Class
