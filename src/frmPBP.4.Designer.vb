Partial Class frmPBP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPBP))
        '
        'Label13
        '
        Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(484, 136)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(117, 34)
        Label13.TabIndex = 206
        Label13.Text = "Infielder:"
        Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboInfield
        '
        cboInfield.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboInfield.BackColor = System.Drawing.Color.DarkGreen
        cboInfield.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboInfield.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cboInfield.ForeColor = System.Drawing.Color.White
        cboInfield.FormattingEnabled = True
        cboInfield.Items.AddRange(New Object() {"Any", "Back", "In", "Charging"})
        cboInfield.Location = New System.Drawing.Point(484, 172)
        cboInfield.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboInfield.Name = "cboInfield"
        cboInfield.Size = New System.Drawing.Size(117, 33)
        cboInfield.TabIndex = 207
        ToolTip1.SetToolTip(cboInfield, "Indicates whether the infield is in")
        '
        'Label21
        '
        Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(362, 136)
        Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(115, 34)
        Label21.TabIndex = 220
        Label21.Text = "Runner 2:"
        Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        ToolTip1.SetToolTip(Label21, "Result Number")
        '
        'Label22
        '
        Label22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(362, 204)
        Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(115, 34)
        Label22.TabIndex = 221
        Label22.Text = "Runner 1:"
        Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        ToolTip1.SetToolTip(Label22, "Result Number")
        '
        'cboRunner2
        '
        cboRunner2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboRunner2.BackColor = System.Drawing.Color.DarkGreen
        cboRunner2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboRunner2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cboRunner2.ForeColor = System.Drawing.Color.White
        cboRunner2.FormattingEnabled = True
        cboRunner2.Items.AddRange(New Object() {"NA", "Holds", "Safe", "Out", "Throw err", "Throw err2", "Holds + Throw err", "Holds + Throw err2"})
        cboRunner2.Location = New System.Drawing.Point(361, 172)
        cboRunner2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboRunner2.Name = "cboRunner2"
        cboRunner2.Size = New System.Drawing.Size(117, 33)
        cboRunner2.TabIndex = 222
        ToolTip1.SetToolTip(cboRunner2, "Indicates whether the runner on third is safe or out on some plays")
        '
        'cboRunner1
        '
        cboRunner1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboRunner1.BackColor = System.Drawing.Color.DarkGreen
        cboRunner1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboRunner1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cboRunner1.ForeColor = System.Drawing.Color.White
        cboRunner1.FormattingEnabled = True
        cboRunner1.Items.AddRange(New Object() {"NA", "Holds", "Safe", "Out", "Throw err", "Throw err2", "Holds + Throw err", "Holds + Throw err2"})
        cboRunner1.Location = New System.Drawing.Point(361, 240)
        cboRunner1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboRunner1.Name = "cboRunner1"
        cboRunner1.Size = New System.Drawing.Size(117, 33)
        cboRunner1.TabIndex = 223
        ToolTip1.SetToolTip(cboRunner1, "Indicates whether the runner on third is safe or out on some plays")
        '
        'btnPreview
        '
        btnPreview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        btnPreview.BackColor = System.Drawing.SystemColors.Control
        btnPreview.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        btnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnPreview.Location = New System.Drawing.Point(274, 274)
        btnPreview.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        btnPreview.Name = "btnPreview"
        btnPreview.Size = New System.Drawing.Size(81, 30)
        btnPreview.TabIndex = 205
        btnPreview.Text = "Preview"
        ToolTip1.SetToolTip(btnPreview, "Preview the PBP Description")
        btnPreview.UseVisualStyleBackColor = False
        '
        'cboKeywordBasic
        '
        cboKeywordBasic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboKeywordBasic.BackColor = System.Drawing.Color.DarkGreen
        TableLayoutPanel4.SetColumnSpan(cboKeywordBasic, 2)
        cboKeywordBasic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboKeywordBasic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cboKeywordBasic.ForeColor = System.Drawing.Color.White
        cboKeywordBasic.FormattingEnabled = True
        cboKeywordBasic.Items.AddRange(New Object() {"xxxBallStrike", "xxxBallCount", "xxxStrikeCount", "xxxOffTeam", "xxxDefTeam", "xxxHitter", "xxxRunner1", "xxxRunner2", "xxxRunner3", "xxxPitcher", "xxxCa", "xxx1B", "xxx2B", "xxx3B", "xxxSS", "xxxLF", "xxxCF", "xxxRF", "xxxCount", "xxxOuts", "xxxNewOuts", "xxxInning", "xxxVisitorScore", "xxxHomeScore", "xxxNewVisitorScore", "xxxNewHomeScore", "xxxVisitorTeam", "xxxHomeTeam", "xxxPulledLeft", "xxxPulledRight", "xxxdefenderIF", "xxxdefenderOF", "xxxthrower", "xxxcutoffby2BSS", "xxxFindStatsGame",
                                      "xxxFindStatsSeason", "xxxStadiumLights"})
        cboKeywordBasic.Location = New System.Drawing.Point(13, 240)
        cboKeywordBasic.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboKeywordBasic.Name = "cboKeywordBasic"
        cboKeywordBasic.Size = New System.Drawing.Size(168, 33)
        cboKeywordBasic.TabIndex = 224
        ToolTip1.SetToolTip(cboKeywordBasic, "Add a Basic Keyword")
        '
        'cboKeywordSynonym
        '
        cboKeywordSynonym.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboKeywordSynonym.BackColor = System.Drawing.Color.DarkGreen
        TableLayoutPanel4.SetColumnSpan(cboKeywordSynonym, 2)
        cboKeywordSynonym.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboKeywordSynonym.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cboKeywordSynonym.ForeColor = System.Drawing.Color.White
        cboKeywordSynonym.FormattingEnabled = True
        cboKeywordSynonym.Location = New System.Drawing.Point(187, 240)
        cboKeywordSynonym.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        cboKeywordSynonym.Name = "cboKeywordSynonym"
        cboKeywordSynonym.Size = New System.Drawing.Size(168, 33)
        cboKeywordSynonym.TabIndex = 225
        ToolTip1.SetToolTip(cboKeywordSynonym, "Add a Synonym Keyword")
        '
        'TabPage3
        '
        TabPage3.Controls.Add(TableLayoutPanel6)
        TabPage3.Location = New System.Drawing.Point(4, 34)
        TabPage3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TabPage3.Name = "TabPage3"
        TabPage3.Size = New System.Drawing.Size(1050, 424)
        TabPage3.TabIndex = 2
        TabPage3.Text = "Field"
        TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        TableLayoutPanel6.ColumnCount = 12
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.Controls.Add(PictureBox1, 3, 2)
        TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        TableLayoutPanel6.Name = "TableLayoutPanel6"
        TableLayoutPanel6.RowCount = 12
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        TableLayoutPanel6.Size = New System.Drawing.Size(1050, 424)
        TableLayoutPanel6.TabIndex = 197
        '
        'PictureBox1
        '
        PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        TableLayoutPanel6.SetColumnSpan(PictureBox1, 6)
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(265, 75)
        PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        PictureBox1.Name = "PictureBox1"
        TableLayoutPanel6.SetRowSpan(PictureBox1, 8)
        PictureBox1.Size = New System.Drawing.Size(514, 270)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 196
        PictureBox1.TabStop = False
        '
        'cboPBPLane
        '
        cboPBPLane.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboPBPLane.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboPBPLane.FormattingEnabled = True
        cboPBPLane.Items.AddRange(New Object() {"Lane", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O"})
        cboPBPLane.Location = New System.Drawing.Point(741, 94)
        cboPBPLane.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cboPBPLane.Name = "cboPBPLane"
        cboPBPLane.Size = New System.Drawing.Size(123, 28)
        cboPBPLane.TabIndex = 198
        ToolTip1.SetToolTip(cboPBPLane, "Ballpark Effect Lane")
        '
        'cboPBPDepth
        '
        cboPBPDepth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        cboPBPDepth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboPBPDepth.FormattingEnabled = True
        cboPBPDepth.Items.AddRange(New Object() {"Depth", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        cboPBPDepth.Location = New System.Drawing.Point(1011, 94)
        cboPBPDepth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cboPBPDepth.Name = "cboPBPDepth"
        cboPBPDepth.Size = New System.Drawing.Size(76, 28)
        cboPBPDepth.TabIndex = 199
        ToolTip1.SetToolTip(cboPBPDepth, "Ballpark Effect Depth")
        '
        'Label5
        '
        Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(621, 96)
        Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(49, 20)
        Label5.TabIndex = 197
        Label5.Text = "Lane:"
        Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label9
        '
        Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Label9.AutoSize = True
        Label9.Location = New System.Drawing.Point(902, 96)
        Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(57, 20)
        Label9.TabIndex = 200
        Label9.Text = "Depth:"
        Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'FileToolStripMenuItem
        '
        FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {ExitToolStripMenuItem, ToolStripMenuItem1, QuickScrollToolStripMenuItem})
        FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        FileToolStripMenuItem.Size = New System.Drawing.Size(50, 29)
        FileToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        ExitToolStripMenuItem.Size = New System.Drawing.Size(189, 30)
        ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem1
        '
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New System.Drawing.Size(186, 6)
        '
        'QuickScrollToolStripMenuItem
        '
        QuickScrollToolStripMenuItem.Name = "QuickScrollToolStripMenuItem"
        QuickScrollToolStripMenuItem.Size = New System.Drawing.Size(189, 30)
        QuickScrollToolStripMenuItem.Text = "Quick Scroll"
        '
        'MenuStrip1
        '
        MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {FileToolStripMenuItem})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        MenuStrip1.Size = New System.Drawing.Size(1200, 33)
        MenuStrip1.TabIndex = 4
        MenuStrip1.Text = "MenuStrip1"
        '
        'toolStripSeparator1
        '
        toolStripSeparator1.Name = "toolStripSeparator1"
        toolStripSeparator1.Size = New System.Drawing.Size(6, 52)
        '
        'PasteToolStripButton
        '
        PasteToolStripButton.AutoSize = False
        PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        PasteToolStripButton.Name = "PasteToolStripButton"
        PasteToolStripButton.Size = New System.Drawing.Size(34, 42)
        PasteToolStripButton.Text = "&Paste"
        '
        'CopyToolStripButton
        '
        CopyToolStripButton.AutoSize = False
        CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        CopyToolStripButton.Name = "CopyToolStripButton"
        CopyToolStripButton.Size = New System.Drawing.Size(34, 42)
        CopyToolStripButton.Text = "&Copy"
        '
        'CutToolStripButton
        '
        CutToolStripButton.AutoSize = False
        CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        CutToolStripButton.Name = "CutToolStripButton"
        CutToolStripButton.Size = New System.Drawing.Size(34, 42)
        CutToolStripButton.Text = "C&ut"
        '
        'toolStripSeparator
        '
        toolStripSeparator.Name = "toolStripSeparator"
        toolStripSeparator.Size = New System.Drawing.Size(6, 52)
        '
        'PrintToolStripButton
        '
        PrintToolStripButton.AutoSize = False
        PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        PrintToolStripButton.Name = "PrintToolStripButton"
        PrintToolStripButton.Size = New System.Drawing.Size(34, 42)
        PrintToolStripButton.ToolTipText = "Print"
        PrintToolStripButton.Visible = False
        '
        'tbBtnExit
        '
        tbBtnExit.AutoSize = False
        tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnExit.Name = "tbBtnExit"
        tbBtnExit.Size = New System.Drawing.Size(34, 42)
        tbBtnExit.Text = "Exit"
        '
        'HelpToolStripButton
        '
        HelpToolStripButton.AutoSize = False
        HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        HelpToolStripButton.Name = "HelpToolStripButton"
        HelpToolStripButton.Size = New System.Drawing.Size(34, 42)
        HelpToolStripButton.Text = "He&lp"
        '
        'ToolStrip1
        '
        ToolStrip1.AutoSize = False
        ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tbBtnExit, PrintToolStripButton, toolStripSeparator, CutToolStripButton, CopyToolStripButton, PasteToolStripButton, tbBtnUndo, ToolStripSeparator2, tbBtnNew, tbBtnClone, toolStripSeparator1, tbLblInfo, ToolStripProgressBar1, tbBtnResultNumbers, HelpToolStripButton})
        ToolStrip1.Location = New System.Drawing.Point(0, 33)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStrip1.Size = New System.Drawing.Size(1200, 52)
        ToolStrip1.TabIndex = 3
        ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnUndo
        '
        tbBtnUndo.AutoSize = False
        tbBtnUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbBtnUndo.Image = CType(resources.GetObject("tbBtnUndo.Image"), System.Drawing.Image)
        tbBtnUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnUndo.Name = "tbBtnUndo"
        tbBtnUndo.Size = New System.Drawing.Size(34, 42)
        tbBtnUndo.Text = "ToolStripButton1"
        tbBtnUndo.ToolTipText = "Undo"
        '
        'ToolStripSeparator2
        '
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(6, 52)
        '
        'tbBtnNew
        '
        tbBtnNew.AutoSize = False
        tbBtnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbBtnNew.Image = CType(resources.GetObject("tbBtnNew.Image"), System.Drawing.Image)
        tbBtnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnNew.Name = "tbBtnNew"
        tbBtnNew.Size = New System.Drawing.Size(34, 42)
        tbBtnNew.ToolTipText = "Add New PBP Description"
        '
        'tbBtnClone
        '
        tbBtnClone.AutoSize = False
        tbBtnClone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbBtnClone.Image = CType(resources.GetObject("tbBtnClone.Image"), System.Drawing.Image)
        tbBtnClone.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnClone.Name = "tbBtnClone"
        tbBtnClone.Size = New System.Drawing.Size(34, 42)
        tbBtnClone.ToolTipText = "Clone PBP Description"
        '
        'tbLblInfo
        '
        tbLblInfo.BackColor = System.Drawing.Color.White
        tbLblInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        tbLblInfo.Name = "tbLblInfo"
        tbLblInfo.ReadOnly = True
        tbLblInfo.Size = New System.Drawing.Size(350, 52)
        '
        'ToolStripProgressBar1
        '
        ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        ToolStripProgressBar1.Size = New System.Drawing.Size(112, 49)
        '
        'tbBtnResultNumbers
        '
        tbBtnResultNumbers.BackColor = System.Drawing.Color.DarkGreen
        tbBtnResultNumbers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        tbBtnResultNumbers.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        tbBtnResultNumbers.ForeColor = System.Drawing.Color.White
        tbBtnResultNumbers.Image = CType(resources.GetObject("tbBtnResultNumbers.Image"), System.Drawing.Image)
        tbBtnResultNumbers.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnResultNumbers.Name = "tbBtnResultNumbers"
        tbBtnResultNumbers.Size = New System.Drawing.Size(45, 49)
        tbBtnResultNumbers.Text = "RN"
        tbBtnResultNumbers.ToolTipText = "Result Numbers"
        '
        'pnlWeb
        '
        pnlWeb.Controls.Add(WebBrowser1)
        pnlWeb.Controls.Add(ToolStrip2)
        pnlWeb.Location = New System.Drawing.Point(632, 185)
        pnlWeb.Name = "pnlWeb"
        pnlWeb.Size = New System.Drawing.Size(454, 274)
        pnlWeb.TabIndex = 201
        '
        'WebBrowser1
        '
        WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        WebBrowser1.Location = New System.Drawing.Point(0, 41)
        WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        WebBrowser1.Name = "WebBrowser1"
        WebBrowser1.Size = New System.Drawing.Size(454, 233)
        WebBrowser1.TabIndex = 0
        '
        'ToolStrip2
        '
        ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tbBtnClose})
        ToolStrip2.Location = New System.Drawing.Point(0, 0)
        ToolStrip2.Name = "ToolStrip2"
        ToolStrip2.Size = New System.Drawing.Size(454, 41)
        ToolStrip2.TabIndex = 0
        ToolStrip2.Text = "ToolStrip2"
        '
        'tbBtnClose
        '
        tbBtnClose.AutoSize = False
        tbBtnClose.BackgroundImage = CType(resources.GetObject("tbBtnClose.BackgroundImage"), System.Drawing.Image)
        tbBtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        tbBtnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbBtnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnClose.Name = "tbBtnClose"
        tbBtnClose.Size = New System.Drawing.Size(38, 38)
        tbBtnClose.ToolTipText = "Close This Window"
        '
        'frmPBP
        '
        AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1200, 620)
        ControlBox = False
        Controls.Add(TableLayoutPanel1)
        Controls.Add(Label9)
        Controls.Add(cboPBPLane)
        Controls.Add(Label5)
        Controls.Add(ToolStrip1)
        Controls.Add(MenuStrip1)
        Controls.Add(cboPBPDepth)
        Controls.Add(pnlWeb)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Name = "frmPBP"
        ShowInTaskbar = False
        Text = "Play by Play Editor"
        WindowState = System.Windows.Forms.FormWindowState.Maximized
        TableLayoutPanel5.ResumeLayout(False)
        TableLayoutPanel5.PerformLayout()
        TableLayoutPanel8.ResumeLayout(False)
        TableLayoutPanel8.PerformLayout()
        CType(numDifficulty, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage1.ResumeLayout(False)
        TableLayoutPanel2.ResumeLayout(False)
        TableLayoutPanel2.PerformLayout()
        TableLayoutPanel3.ResumeLayout(False)
        TableLayoutPanel3.PerformLayout()
        CType(numFrq, System.ComponentModel.ISupportInitialize).EndInit()
        tblDifficulty.ResumeLayout(False)
        tblDifficulty.PerformLayout()
        CType(numPBPFrq, System.ComponentModel.ISupportInitialize).EndInit()
        TableLayoutPanel11.ResumeLayout(False)
        TableLayoutPanel11.PerformLayout()
        TableLayoutPanel13.ResumeLayout(False)
        TableLayoutPanel13.PerformLayout()
        TableLayoutPanel7.ResumeLayout(False)
        TableLayoutPanel12.ResumeLayout(False)
        TableLayoutPanel12.PerformLayout()
        TableLayoutPanel1.ResumeLayout(False)
        TabControl1.ResumeLayout(False)
        TabPage2.ResumeLayout(False)
        TableLayoutPanel4.ResumeLayout(False)
        TableLayoutPanel4.PerformLayout()
        TabPage3.ResumeLayout(False)
        TableLayoutPanel6.ResumeLayout(False)
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        pnlWeb.ResumeLayout(False)
        pnlWeb.PerformLayout()
        ToolStrip2.ResumeLayout(False)
        ToolStrip2.PerformLayout()
        ResumeLayout(False)
        PerformLayout()

    End Sub
End Class
