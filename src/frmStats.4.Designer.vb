Partial Class frmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStats))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 6, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label54, 1, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label55, 1, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.Label56, 1, 7)
        Me.TableLayoutPanel9.Controls.Add(Me.lstExtractedReportsPitch, 1, 5)
        Me.TableLayoutPanel9.Controls.Add(Me.lstExtractedReportsHit, 1, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.lstExtractedReportsField, 1, 8)
        Me.TableLayoutPanel9.Controls.Add(Me.Label57, 1, 10)
        Me.TableLayoutPanel9.Controls.Add(Me.btnGenerateExtracted, 10, 13)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 15
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(1392, 884)
        Me.TableLayoutPanel9.TabIndex = 1
        '
        'lstExtractedReportsTeam
        '
        Me.lstExtractedReportsTeam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.SetColumnSpan(Me.lstExtractedReportsTeam, 4)
        Me.lstExtractedReportsTeam.FormattingEnabled = True
        Me.lstExtractedReportsTeam.ItemHeight = 25
        Me.lstExtractedReportsTeam.Items.AddRange(New Object() {"Game Results", "Game Logs"})
        Me.lstExtractedReportsTeam.Location = New System.Drawing.Point(8, 678)
        Me.lstExtractedReportsTeam.MultiColumn = True
        Me.lstExtractedReportsTeam.Name = "lstExtractedReportsTeam"
        Me.TableLayoutPanel9.SetRowSpan(Me.lstExtractedReportsTeam, 2)
        Me.lstExtractedReportsTeam.Size = New System.Drawing.Size(542, 104)
        Me.lstExtractedReportsTeam.TabIndex = 10
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel9.SetColumnSpan(Me.TableLayoutPanel10, 5)
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.ToolStrip3, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lstTeamsExtracted, 0, 1)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(693, 8)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel9.SetRowSpan(Me.TableLayoutPanel10, 12)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.834101!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.1659!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(679, 798)
        Me.TableLayoutPanel10.TabIndex = 1
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnSelectAllExtracted, Me.tbBtnSelectNoneExtracted, Me.tbBtnSelectLg1Extracted, Me.tbBtnSelectLg2Extracted})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(679, 28)
        Me.ToolStrip3.TabIndex = 1
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'tbBtnSelectAllExtracted
        '
        Me.tbBtnSelectAllExtracted.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSelectAllExtracted.Image = CType(resources.GetObject("tbBtnSelectAllExtracted.Image"), System.Drawing.Image)
        Me.tbBtnSelectAllExtracted.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectAllExtracted.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectAllExtracted.Name = "tbBtnSelectAllExtracted"
        Me.tbBtnSelectAllExtracted.Size = New System.Drawing.Size(28, 28)
        Me.tbBtnSelectAllExtracted.ToolTipText = "Select All"
        '
        'tbBtnSelectNoneExtracted
        '
        Me.tbBtnSelectNoneExtracted.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSelectNoneExtracted.Image = CType(resources.GetObject("tbBtnSelectNoneExtracted.Image"), System.Drawing.Image)
        Me.tbBtnSelectNoneExtracted.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectNoneExtracted.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectNoneExtracted.Name = "tbBtnSelectNoneExtracted"
        Me.tbBtnSelectNoneExtracted.Size = New System.Drawing.Size(28, 28)
        Me.tbBtnSelectNoneExtracted.ToolTipText = "Select None"
        '
        'tbBtnSelectLg1Extracted
        '
        Me.tbBtnSelectLg1Extracted.AutoSize = False
        Me.tbBtnSelectLg1Extracted.BackColor = System.Drawing.Color.Transparent
        Me.tbBtnSelectLg1Extracted.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tbBtnSelectLg1Extracted.Image = CType(resources.GetObject("tbBtnSelectLg1Extracted.Image"), System.Drawing.Image)
        Me.tbBtnSelectLg1Extracted.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectLg1Extracted.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectLg1Extracted.Name = "tbBtnSelectLg1Extracted"
        Me.tbBtnSelectLg1Extracted.Size = New System.Drawing.Size(50, 25)
        Me.tbBtnSelectLg1Extracted.Text = "1"
        Me.tbBtnSelectLg1Extracted.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tbBtnSelectLg1Extracted.ToolTipText = "Select League 1"
        '
        'tbBtnSelectLg2Extracted
        '
        Me.tbBtnSelectLg2Extracted.AutoSize = False
        Me.tbBtnSelectLg2Extracted.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tbBtnSelectLg2Extracted.Image = CType(resources.GetObject("tbBtnSelectLg2Extracted.Image"), System.Drawing.Image)
        Me.tbBtnSelectLg2Extracted.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectLg2Extracted.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectLg2Extracted.Name = "tbBtnSelectLg2Extracted"
        Me.tbBtnSelectLg2Extracted.Size = New System.Drawing.Size(50, 25)
        Me.tbBtnSelectLg2Extracted.Text = "2"
        Me.tbBtnSelectLg2Extracted.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tbBtnSelectLg2Extracted.ToolTipText = "Select League 2"
        '
        'lstTeamsExtracted
        '
        Me.lstTeamsExtracted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTeamsExtracted.CheckBoxes = True
        Me.lstTeamsExtracted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTeamsExtracted.Location = New System.Drawing.Point(3, 65)
        Me.lstTeamsExtracted.MultiSelect = False
        Me.lstTeamsExtracted.Name = "lstTeamsExtracted"
        Me.lstTeamsExtracted.Size = New System.Drawing.Size(673, 730)
        Me.lstTeamsExtracted.TabIndex = 2
        Me.lstTeamsExtracted.UseCompatibleStateImageBehavior = False
        Me.lstTeamsExtracted.View = System.Windows.Forms.View.List
        '
        'Label54
        '
        Me.Label54.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(8, 5)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(131, 67)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Hitting:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label55
        '
        Me.Label55.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(8, 206)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(131, 67)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Pitching:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label56
        '
        Me.Label56.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(8, 407)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(131, 67)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "Fielding:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstExtractedReportsPitch
        '
        Me.lstExtractedReportsPitch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.SetColumnSpan(Me.lstExtractedReportsPitch, 4)
        Me.lstExtractedReportsPitch.FormattingEnabled = True
        Me.lstExtractedReportsPitch.ItemHeight = 25
        Me.lstExtractedReportsPitch.Location = New System.Drawing.Point(8, 276)
        Me.lstExtractedReportsPitch.MultiColumn = True
        Me.lstExtractedReportsPitch.Name = "lstExtractedReportsPitch"
        Me.TableLayoutPanel9.SetRowSpan(Me.lstExtractedReportsPitch, 2)
        Me.lstExtractedReportsPitch.Size = New System.Drawing.Size(542, 104)
        Me.lstExtractedReportsPitch.TabIndex = 7
        '
        'lstExtractedReportsHit
        '
        Me.lstExtractedReportsHit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.SetColumnSpan(Me.lstExtractedReportsHit, 4)
        Me.lstExtractedReportsHit.FormattingEnabled = True
        Me.lstExtractedReportsHit.ItemHeight = 25
        Me.lstExtractedReportsHit.Items.AddRange(New Object() {"Longest Streaks", "Most in a Game", "Situational Hitting", "Over Specified Time Period"})
        Me.lstExtractedReportsHit.Location = New System.Drawing.Point(8, 75)
        Me.lstExtractedReportsHit.MultiColumn = True
        Me.lstExtractedReportsHit.Name = "lstExtractedReportsHit"
        Me.TableLayoutPanel9.SetRowSpan(Me.lstExtractedReportsHit, 2)
        Me.lstExtractedReportsHit.Size = New System.Drawing.Size(542, 104)
        Me.lstExtractedReportsHit.TabIndex = 3
        '
        'lstExtractedReportsField
        '
        Me.lstExtractedReportsField.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel9.SetColumnSpan(Me.lstExtractedReportsField, 4)
        Me.lstExtractedReportsField.FormattingEnabled = True
        Me.lstExtractedReportsField.ItemHeight = 25
        Me.lstExtractedReportsField.Location = New System.Drawing.Point(8, 477)
        Me.lstExtractedReportsField.MultiColumn = True
        Me.lstExtractedReportsField.Name = "lstExtractedReportsField"
        Me.TableLayoutPanel9.SetRowSpan(Me.lstExtractedReportsField, 2)
        Me.lstExtractedReportsField.Size = New System.Drawing.Size(542, 104)
        Me.lstExtractedReportsField.TabIndex = 8
        '
        'Label57
        '
        Me.Label57.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(8, 608)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(131, 67)
        Me.Label57.TabIndex = 9
        Me.Label57.Text = "Team:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnGenerateExtracted
        '
        Me.btnGenerateExtracted.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenerateExtracted.BackColor = System.Drawing.Color.DarkGreen
        Me.btnGenerateExtracted.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnGenerateExtracted.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.btnGenerateExtracted.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerateExtracted.ForeColor = System.Drawing.Color.White
        Me.btnGenerateExtracted.Location = New System.Drawing.Point(1241, 812)
        Me.btnGenerateExtracted.Name = "btnGenerateExtracted"
        Me.btnGenerateExtracted.Size = New System.Drawing.Size(131, 61)
        Me.btnGenerateExtracted.TabIndex = 2
        Me.btnGenerateExtracted.Text = "Generate"
        Me.btnGenerateExtracted.UseVisualStyleBackColor = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbBtnOpenFile, Me.tbBtnPrintPreview, Me.tbBtnPrint, Me.tbTxtTeamName, Me.tbCboTeams, Me.ToolStripProgressBar1, Me.ToolStripProgressBar2, Me.tbBtnCompile, Me.tbBtnSchedule, Me.tbBtnBoxMiniPrev, Me.tbBtnMiniBoxScore, Me.tbBtnBoxMiniNext, Me.tbBtnBoxPrev, Me.tbBtnBoxScore, Me.tbBtnBoxNext, Me.tbBtnGameLog, Me.tbBtnSeasonStats, Me.tbBtnStandings, Me.tbBtnLgStats, Me.tbBtnLgLeaders, Me.ToolStripSplitButton1, Me.tbTxtInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1408, 41)
        Me.ToolStrip1.TabIndex = 7
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.AutoSize = False
        Me.tbBtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnExit.Text = "ToolStripButton1"
        Me.tbBtnExit.ToolTipText = "Exit"
        '
        'tbBtnOpenFile
        '
        Me.tbBtnOpenFile.AutoSize = False
        Me.tbBtnOpenFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnOpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnOpenFile.Image = CType(resources.GetObject("tbBtnOpenFile.Image"), System.Drawing.Image)
        Me.tbBtnOpenFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnOpenFile.Name = "tbBtnOpenFile"
        Me.tbBtnOpenFile.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnOpenFile.ToolTipText = "Open Game Stat File"
        '
        'tbBtnPrintPreview
        '
        Me.tbBtnPrintPreview.AutoSize = False
        Me.tbBtnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnPrintPreview.Image = CType(resources.GetObject("tbBtnPrintPreview.Image"), System.Drawing.Image)
        Me.tbBtnPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnPrintPreview.Name = "tbBtnPrintPreview"
        Me.tbBtnPrintPreview.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnPrintPreview.ToolTipText = "Print Preview"
        '
        'tbBtnPrint
        '
        Me.tbBtnPrint.AutoSize = False
        Me.tbBtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnPrint.Image = CType(resources.GetObject("tbBtnPrint.Image"), System.Drawing.Image)
        Me.tbBtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnPrint.Name = "tbBtnPrint"
        Me.tbBtnPrint.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnPrint.ToolTipText = "Print"
        '
        'tbTxtTeamName
        '
        Me.tbTxtTeamName.BackColor = System.Drawing.Color.Black
        Me.tbTxtTeamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtTeamName.ForeColor = System.Drawing.Color.White
        Me.tbTxtTeamName.Name = "tbTxtTeamName"
        Me.tbTxtTeamName.ReadOnly = True
        Me.tbTxtTeamName.Size = New System.Drawing.Size(200, 41)
        '
        'tbCboTeams
        '
        Me.tbCboTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbCboTeams.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCboTeams.Name = "tbCboTeams"
        Me.tbCboTeams.Size = New System.Drawing.Size(150, 41)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripProgressBar1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(75, 38)
        Me.ToolStripProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(75, 38)
        Me.ToolStripProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'tbBtnCompile
        '
        Me.tbBtnCompile.AutoSize = False
        Me.tbBtnCompile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnCompile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnCompile.DropDownButtonWidth = 25
        Me.tbBtnCompile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompileToolStripMenuItem, Me.CompileAllToolStripMenuItem})
        Me.tbBtnCompile.Image = CType(resources.GetObject("tbBtnCompile.Image"), System.Drawing.Image)
        Me.tbBtnCompile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnCompile.Name = "tbBtnCompile"
        Me.tbBtnCompile.Size = New System.Drawing.Size(60, 42)
        Me.tbBtnCompile.Text = "ToolStripButton3"
        Me.tbBtnCompile.ToolTipText = "Compile Option"
        '
        'CompileToolStripMenuItem
        '
        Me.CompileToolStripMenuItem.Image = CType(resources.GetObject("CompileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CompileToolStripMenuItem.Name = "CompileToolStripMenuItem"
        Me.CompileToolStripMenuItem.Size = New System.Drawing.Size(368, 36)
        Me.CompileToolStripMenuItem.Text = "Compile"
        '
        'CompileAllToolStripMenuItem
        '
        Me.CompileAllToolStripMenuItem.Image = CType(resources.GetObject("CompileAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CompileAllToolStripMenuItem.Name = "CompileAllToolStripMenuItem"
        Me.CompileAllToolStripMenuItem.Size = New System.Drawing.Size(368, 36)
        Me.CompileAllToolStripMenuItem.Text = "Compile All Scheduled Games"
        '
        'tbBtnSchedule
        '
        Me.tbBtnSchedule.AutoSize = False
        Me.tbBtnSchedule.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSchedule.Image = CType(resources.GetObject("tbBtnSchedule.Image"), System.Drawing.Image)
        Me.tbBtnSchedule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSchedule.Name = "tbBtnSchedule"
        Me.tbBtnSchedule.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnSchedule.Text = "ToolStripButton1"
        Me.tbBtnSchedule.ToolTipText = "Access New Day on Schedule"
        '
        'tbBtnBoxMiniPrev
        '
        Me.tbBtnBoxMiniPrev.AutoSize = False
        Me.tbBtnBoxMiniPrev.BackgroundImage = CType(resources.GetObject("tbBtnBoxMiniPrev.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnBoxMiniPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnBoxMiniPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnBoxMiniPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnBoxMiniPrev.Name = "tbBtnBoxMiniPrev"
        Me.tbBtnBoxMiniPrev.Size = New System.Drawing.Size(20, 42)
        Me.tbBtnBoxMiniPrev.Tag = "Mini"
        Me.tbBtnBoxMiniPrev.Text = "ToolStripButton2"
        Me.tbBtnBoxMiniPrev.ToolTipText = "View Previous Box Score"
        '
        'tbBtnMiniBoxScore
        '
        Me.tbBtnMiniBoxScore.BackgroundImage = CType(resources.GetObject("tbBtnMiniBoxScore.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnMiniBoxScore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnMiniBoxScore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnMiniBoxScore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnMiniBoxScore.Name = "tbBtnMiniBoxScore"
        Me.tbBtnMiniBoxScore.Size = New System.Drawing.Size(23, 38)
        Me.tbBtnMiniBoxScore.ToolTipText = "Mini Box Score"
        '
        'tbBtnBoxMiniNext
        '
        Me.tbBtnBoxMiniNext.AutoSize = False
        Me.tbBtnBoxMiniNext.BackColor = System.Drawing.SystemColors.Control
        Me.tbBtnBoxMiniNext.BackgroundImage = CType(resources.GetObject("tbBtnBoxMiniNext.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnBoxMiniNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnBoxMiniNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnBoxMiniNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnBoxMiniNext.Name = "tbBtnBoxMiniNext"
        Me.tbBtnBoxMiniNext.Size = New System.Drawing.Size(20, 42)
        Me.tbBtnBoxMiniNext.Tag = "Mini"
        Me.tbBtnBoxMiniNext.Text = "ToolStripButton1"
        Me.tbBtnBoxMiniNext.ToolTipText = "View Next Box Score"
        '
        'tbBtnBoxPrev
        '
        Me.tbBtnBoxPrev.AutoSize = False
        Me.tbBtnBoxPrev.BackgroundImage = CType(resources.GetObject("tbBtnBoxPrev.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnBoxPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnBoxPrev.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnBoxPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnBoxPrev.Name = "tbBtnBoxPrev"
        Me.tbBtnBoxPrev.Size = New System.Drawing.Size(20, 42)
        Me.tbBtnBoxPrev.Tag = "Box"
        Me.tbBtnBoxPrev.Text = "ToolStripButton2"
        Me.tbBtnBoxPrev.ToolTipText = "View Previous Box Score"
        '
        'tbBtnBoxScore
        '
        Me.tbBtnBoxScore.AutoSize = False
        Me.tbBtnBoxScore.BackgroundImage = CType(resources.GetObject("tbBtnBoxScore.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnBoxScore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnBoxScore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnBoxScore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnBoxScore.Name = "tbBtnBoxScore"
        Me.tbBtnBoxScore.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnBoxScore.ToolTipText = "Display Box Score"
        '
        'tbBtnBoxNext
        '
        Me.tbBtnBoxNext.AutoSize = False
        Me.tbBtnBoxNext.BackColor = System.Drawing.SystemColors.Control
        Me.tbBtnBoxNext.BackgroundImage = CType(resources.GetObject("tbBtnBoxNext.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnBoxNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnBoxNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnBoxNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnBoxNext.Name = "tbBtnBoxNext"
        Me.tbBtnBoxNext.Size = New System.Drawing.Size(20, 42)
        Me.tbBtnBoxNext.Tag = "Box"
        Me.tbBtnBoxNext.Text = "ToolStripButton1"
        Me.tbBtnBoxNext.ToolTipText = "View Next Box Score"
        '
        'tbBtnGameLog
        '
        Me.tbBtnGameLog.AutoSize = False
        Me.tbBtnGameLog.BackgroundImage = CType(resources.GetObject("tbBtnGameLog.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnGameLog.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnGameLog.DropDownButtonWidth = 25
        Me.tbBtnGameLog.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameLogToolStripMenuItem, Me.ExtendedGameLogToolStripMenuItem})
        Me.tbBtnGameLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBtnGameLog.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnGameLog.Name = "tbBtnGameLog"
        Me.tbBtnGameLog.Size = New System.Drawing.Size(60, 38)
        Me.tbBtnGameLog.Text = "Log"
        Me.tbBtnGameLog.ToolTipText = "Game Logs"
        '
        'GameLogToolStripMenuItem
        '
        Me.GameLogToolStripMenuItem.Name = "GameLogToolStripMenuItem"
        Me.GameLogToolStripMenuItem.Size = New System.Drawing.Size(292, 30)
        Me.GameLogToolStripMenuItem.Text = "Game Log"
        '
        'ExtendedGameLogToolStripMenuItem
        '
        Me.ExtendedGameLogToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnGameLogExtendedHTML, Me.tbBtnGameLogExtendedCSV})
        Me.ExtendedGameLogToolStripMenuItem.Name = "ExtendedGameLogToolStripMenuItem"
        Me.ExtendedGameLogToolStripMenuItem.Size = New System.Drawing.Size(292, 30)
        Me.ExtendedGameLogToolStripMenuItem.Text = "Extended Game Log"
        '
        'tbBtnGameLogExtendedHTML
        '
        Me.tbBtnGameLogExtendedHTML.Name = "tbBtnGameLogExtendedHTML"
        Me.tbBtnGameLogExtendedHTML.Size = New System.Drawing.Size(155, 30)
        Me.tbBtnGameLogExtendedHTML.Text = "HTML"
        '
        'tbBtnGameLogExtendedCSV
        '
        Me.tbBtnGameLogExtendedCSV.Name = "tbBtnGameLogExtendedCSV"
        Me.tbBtnGameLogExtendedCSV.Size = New System.Drawing.Size(155, 30)
        Me.tbBtnGameLogExtendedCSV.Text = "CSV"
        '
        'tbBtnSeasonStats
        '
        Me.tbBtnSeasonStats.AutoSize = False
        Me.tbBtnSeasonStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnSeasonStats.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSeasonStats.Image = CType(resources.GetObject("tbBtnSeasonStats.Image"), System.Drawing.Image)
        Me.tbBtnSeasonStats.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSeasonStats.Name = "tbBtnSeasonStats"
        Me.tbBtnSeasonStats.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnSeasonStats.ToolTipText = "Display Season Stats"
        '
        'tbBtnStandings
        '
        Me.tbBtnStandings.AutoSize = False
        Me.tbBtnStandings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnStandings.Image = CType(resources.GetObject("tbBtnStandings.Image"), System.Drawing.Image)
        Me.tbBtnStandings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnStandings.Name = "tbBtnStandings"
        Me.tbBtnStandings.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnStandings.ToolTipText = "Standings"
        '
        'tbBtnLgStats
        '
        Me.tbBtnLgStats.AutoSize = False
        Me.tbBtnLgStats.BackgroundImage = CType(resources.GetObject("tbBtnLgStats.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnLgStats.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnLgStats.DropDownButtonWidth = 25
        Me.tbBtnLgStats.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HittingToolStripMenuItem, Me.PitchingToolStripMenuItem, Me.FieldingToolStripMenuItem})
        Me.tbBtnLgStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBtnLgStats.ForeColor = System.Drawing.Color.White
        Me.tbBtnLgStats.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnLgStats.Name = "tbBtnLgStats"
        Me.tbBtnLgStats.Size = New System.Drawing.Size(60, 42)
        Me.tbBtnLgStats.Text = " Lg"
        Me.tbBtnLgStats.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tbBtnLgStats.ToolTipText = "League Stats"
        '
        'HittingToolStripMenuItem
        '
        Me.HittingToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.HittingToolStripMenuItem.Image = CType(resources.GetObject("HittingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HittingToolStripMenuItem.Name = "HittingToolStripMenuItem"
        Me.HittingToolStripMenuItem.Size = New System.Drawing.Size(173, 30)
        Me.HittingToolStripMenuItem.Text = "Hitting"
        '
        'PitchingToolStripMenuItem
        '
        Me.PitchingToolStripMenuItem.Image = CType(resources.GetObject("PitchingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PitchingToolStripMenuItem.Name = "PitchingToolStripMenuItem"
        Me.PitchingToolStripMenuItem.Size = New System.Drawing.Size(173, 30)
        Me.PitchingToolStripMenuItem.Text = "Pitching"
        '
        'FieldingToolStripMenuItem
        '
        Me.FieldingToolStripMenuItem.Image = CType(resources.GetObject("FieldingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FieldingToolStripMenuItem.Name = "FieldingToolStripMenuItem"
        Me.FieldingToolStripMenuItem.Size = New System.Drawing.Size(173, 30)
        Me.FieldingToolStripMenuItem.Text = "Fielding"
        '
        'tbBtnLgLeaders
        '
        Me.tbBtnLgLeaders.AutoSize = False
        Me.tbBtnLgLeaders.BackgroundImage = CType(resources.GetObject("tbBtnLgLeaders.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnLgLeaders.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnLgLeaders.DropDownButtonWidth = 25
        Me.tbBtnLgLeaders.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HittingToolStripMenuItem1, Me.PitchingToolStripMenuItem1, Me.FieldingToolStripMenuItem1})
        Me.tbBtnLgLeaders.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBtnLgLeaders.ForeColor = System.Drawing.Color.White
        Me.tbBtnLgLeaders.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnLgLeaders.Name = "tbBtnLgLeaders"
        Me.tbBtnLgLeaders.Size = New System.Drawing.Size(60, 42)
        Me.tbBtnLgLeaders.Text = " Ld"
        Me.tbBtnLgLeaders.ToolTipText = "Leader Boards"
        '
        'HittingToolStripMenuItem1
        '
        Me.HittingToolStripMenuItem1.Image = CType(resources.GetObject("HittingToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HittingToolStripMenuItem1.Name = "HittingToolStripMenuItem1"
        Me.HittingToolStripMenuItem1.Size = New System.Drawing.Size(173, 30)
        Me.HittingToolStripMenuItem1.Text = "Hitting"
        '
        'PitchingToolStripMenuItem1
        '
        Me.PitchingToolStripMenuItem1.Image = CType(resources.GetObject("PitchingToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PitchingToolStripMenuItem1.Name = "PitchingToolStripMenuItem1"
        Me.PitchingToolStripMenuItem1.Size = New System.Drawing.Size(173, 30)
        Me.PitchingToolStripMenuItem1.Text = "Pitching"
        '
        'FieldingToolStripMenuItem1
        '
        Me.FieldingToolStripMenuItem1.Image = CType(resources.GetObject("FieldingToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.FieldingToolStripMenuItem1.Name = "FieldingToolStripMenuItem1"
        Me.FieldingToolStripMenuItem1.Size = New System.Drawing.Size(173, 30)
        Me.FieldingToolStripMenuItem1.Text = "Fielding"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.AutoSize = False
        Me.ToolStripSplitButton1.BackgroundImage = CType(resources.GetObject("ToolStripSplitButton1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripSplitButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripSplitButton1.DropDownButtonWidth = 25
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCompareHitting, Me.mnuComparePitching, Me.mnuCompareFielding})
        Me.ToolStripSplitButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripSplitButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(60, 42)
        Me.ToolStripSplitButton1.Text = " Cp"
        Me.ToolStripSplitButton1.ToolTipText = "Compare Replay to Actual"
        '
        'mnuCompareHitting
        '
        Me.mnuCompareHitting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCompareHittingTeam, Me.mnuCompareHittingLeague})
        Me.mnuCompareHitting.Image = CType(resources.GetObject("mnuCompareHitting.Image"), System.Drawing.Image)
        Me.mnuCompareHitting.Name = "mnuCompareHitting"
        Me.mnuCompareHitting.Size = New System.Drawing.Size(179, 36)
        Me.mnuCompareHitting.Text = "Hitting"
        '
        'mnuCompareHittingTeam
        '
        Me.mnuCompareHittingTeam.Name = "mnuCompareHittingTeam"
        Me.mnuCompareHittingTeam.Size = New System.Drawing.Size(199, 30)
        Me.mnuCompareHittingTeam.Text = "This Team"
        '
        'mnuCompareHittingLeague
        '
        Me.mnuCompareHittingLeague.Name = "mnuCompareHittingLeague"
        Me.mnuCompareHittingLeague.Size = New System.Drawing.Size(199, 30)
        Me.mnuCompareHittingLeague.Text = "League"
        '
        'mnuComparePitching
        '
        Me.mnuComparePitching.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuComparePitchingTeam, Me.mnuComparePitchingLeague})
        Me.mnuComparePitching.Image = CType(resources.GetObject("mnuComparePitching.Image"), System.Drawing.Image)
        Me.mnuComparePitching.Name = "mnuComparePitching"
        Me.mnuComparePitching.Size = New System.Drawing.Size(179, 36)
        Me.mnuComparePitching.Text = "Pitching"
        '
        'mnuComparePitchingTeam
        '
        Me.mnuComparePitchingTeam.Name = "mnuComparePitchingTeam"
        Me.mnuComparePitchingTeam.Size = New System.Drawing.Size(199, 30)
        Me.mnuComparePitchingTeam.Text = "This Team"
        '
        'mnuComparePitchingLeague
        '
        Me.mnuComparePitchingLeague.Name = "mnuComparePitchingLeague"
        Me.mnuComparePitchingLeague.Size = New System.Drawing.Size(199, 30)
        Me.mnuComparePitchingLeague.Text = "League"
        '
        'mnuCompareFielding
        '
        Me.mnuCompareFielding.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCompareFieldingTeam, Me.mnuCompareFieldingLeague})
        Me.mnuCompareFielding.Image = CType(resources.GetObject("mnuCompareFielding.Image"), System.Drawing.Image)
        Me.mnuCompareFielding.Name = "mnuCompareFielding"
        Me.mnuCompareFielding.Size = New System.Drawing.Size(179, 36)
        Me.mnuCompareFielding.Text = "Fielding"
        '
        'mnuCompareFieldingTeam
        '
        Me.mnuCompareFieldingTeam.Name = "mnuCompareFieldingTeam"
        Me.mnuCompareFieldingTeam.Size = New System.Drawing.Size(199, 30)
        Me.mnuCompareFieldingTeam.Text = "This Team"
        '
        'mnuCompareFieldingLeague
        '
        Me.mnuCompareFieldingLeague.Name = "mnuCompareFieldingLeague"
        Me.mnuCompareFieldingLeague.Size = New System.Drawing.Size(199, 30)
        Me.mnuCompareFieldingLeague.Text = "League"
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.BackColor = System.Drawing.SystemColors.Control
        Me.tbTxtInfo.ForeColor = System.Drawing.Color.Black
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tbTxtInfo.Size = New System.Drawing.Size(200, 41)
        '
        'mnuCompileAll
        '
        Me.mnuCompileAll.Index = 1
        Me.mnuCompileAll.Text = "Compile &All"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuResetStats, Me.mnuDeleteFiles})
        Me.MenuItem4.Text = "&Reset"
        '
        'mnuResetStats
        '
        Me.mnuResetStats.Index = 0
        Me.mnuResetStats.Text = "&Reset Stats"
        '
        'mnuDeleteFiles
        '
        Me.mnuDeleteFiles.Index = 1
        Me.mnuDeleteFiles.Text = "&Delete Game Stat Files"
        '
        'mnuCompile
        '
        Me.mnuCompile.Index = 0
        Me.mnuCompile.Text = "&Compile"
        '
        'mnuOpenStyleSheet
        '
        Me.mnuOpenStyleSheet.Index = 0
        Me.mnuOpenStyleSheet.Text = "Open"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCompile, Me.mnuCompileAll})
        Me.MenuItem2.Text = "&Compile"
        '
        'mnuSaveStyleSheet
        '
        Me.mnuSaveStyleSheet.Index = 1
        Me.mnuSaveStyleSheet.Text = "Save"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 2
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenStyleSheet, Me.mnuSaveStyleSheet, Me.mnuSSHide})
        Me.MenuItem7.Text = "Style Sheet"
        '
        'mnuSSHide
        '
        Me.mnuSSHide.Index = 2
        Me.mnuSSHide.Text = "Close"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 7
        Me.MenuItem6.Text = "-"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem5, Me.MenuItem2, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen, Me.MenuItem3, Me.MenuItem7, Me.MenuItem9, Me.mnuSaveAs, Me.MenuItem10, Me.mnuPrint, Me.MenuItem6, Me.mnuExit})
        Me.MenuItem1.Text = "&File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 0
        Me.mnuOpen.Text = "Open Game Stats File"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.Text = "-"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Index = 4
        Me.mnuSaveAs.Text = "Save As"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 5
        Me.MenuItem10.Text = "-"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 6
        Me.mnuPrint.Text = "Print"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 8
        Me.mnuExit.Text = "Exit"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDisplayStats, Me.mnuShowStats, Me.mnuLeagueStats})
        Me.MenuItem5.Text = "&Display Stats"
        '
        'mnuDisplayStats
        '
        Me.mnuDisplayStats.Index = 0
        Me.mnuDisplayStats.Text = "&Display Game Stats"
        '
        'mnuShowStats
        '
        Me.mnuShowStats.Index = 1
        Me.mnuShowStats.Text = "&Show Season Stats"
        '
        'mnuLeagueStats
        '
        Me.mnuLeagueStats.Index = 2
        Me.mnuLeagueStats.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuShowLeagueStatsAll, Me.mnuShowLeagueStats1, Me.mnuShowLeagueStats2})
        Me.mnuLeagueStats.Text = "Show League Stats"
        '
        'mnuShowLeagueStatsAll
        '
        Me.mnuShowLeagueStatsAll.Index = 0
        Me.mnuShowLeagueStatsAll.Text = "All"
        '
        'mnuShowLeagueStats1
        '
        Me.mnuShowLeagueStats1.Index = 1
        Me.mnuShowLeagueStats1.Text = "League 1"
        '
        'mnuShowLeagueStats2
        '
        Me.mnuShowLeagueStats2.Index = 2
        Me.mnuShowLeagueStats2.Text = "League 2"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.chkBoxTeamOnly, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TabControl1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblFileName, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkTeamOnly, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkQualifiers, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkPitcherHitting, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkAllTeamPlayers, 4, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 41)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 95.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1408, 978)
        Me.TableLayoutPanel4.TabIndex = 10
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblFileName.Location = New System.Drawing.Point(3, 0)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(416, 48)
        Me.lblFileName.TabIndex = 10
        '
        'frmStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1408, 1019)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmStats"
        Me.ShowInTaskbar = False
        Me.Text = "Stats Display and Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
