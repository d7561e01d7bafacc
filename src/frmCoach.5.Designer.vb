Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCoach))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel9.TabIndex = 64
        '
        'trkHR1Out
        '
        Me.trkHR1Out.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHR1Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHR1Out.LargeChange = 2
        Me.trkHR1Out.Location = New System.Drawing.Point(4, 21)
        Me.trkHR1Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHR1Out.Minimum = -10
        Me.trkHR1Out.Name = "trkHR1Out"
        Me.trkHR1Out.Size = New System.Drawing.Size(133, 22)
        Me.trkHR1Out.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHR1Out, "1")
        Me.trkHR1Out.Value = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label26, 2)
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(12, 528)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(274, 65)
        Me.Label26.TabIndex = 65
        Me.Label26.Text = "Hit and Run Proficiency"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.trkHRProficiency, 0, 1)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(290, 528)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel10.TabIndex = 66
        '
        'trkHRProficiency
        '
        Me.trkHRProficiency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRProficiency.BackColor = System.Drawing.Color.Indigo
        Me.trkHRProficiency.LargeChange = 2
        Me.trkHRProficiency.Location = New System.Drawing.Point(4, 21)
        Me.trkHRProficiency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRProficiency.Maximum = 20
        Me.trkHRProficiency.Name = "trkHRProficiency"
        Me.trkHRProficiency.Size = New System.Drawing.Size(133, 22)
        Me.trkHRProficiency.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRProficiency, "1")
        Me.trkHRProficiency.Value = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label27, 2)
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(12, 593)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(274, 65)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Runner Proficiency"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label27, "Setting the slider low will make it more likely that a slow runner will be involv" & _
        "ed in a hit and run play.")
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.trkHRRunnerProficiency, 0, 1)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(290, 593)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 3
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel11.TabIndex = 68
        '
        'trkHRRunnerProficiency
        '
        Me.trkHRRunnerProficiency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRRunnerProficiency.BackColor = System.Drawing.Color.Indigo
        Me.trkHRRunnerProficiency.LargeChange = 2
        Me.trkHRRunnerProficiency.Location = New System.Drawing.Point(4, 21)
        Me.trkHRRunnerProficiency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRRunnerProficiency.Maximum = 20
        Me.trkHRRunnerProficiency.Name = "trkHRRunnerProficiency"
        Me.trkHRRunnerProficiency.Size = New System.Drawing.Size(133, 22)
        Me.trkHRRunnerProficiency.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRRunnerProficiency, "1")
        Me.trkHRRunnerProficiency.Value = 1
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 13
        Me.TableLayoutPanel6.SetColumnSpan(Me.TableLayoutPanel19, 8)
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333332!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel23, 11, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel22, 10, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel21, 9, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel20, 8, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel8, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel12, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel13, 2, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel14, 3, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel15, 4, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel16, 5, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel17, 6, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel18, 7, 0)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(290, 398)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 1
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(1128, 65)
        Me.TableLayoutPanel19.TabIndex = 76
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.trkHRCnt32, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label38, 0, 0)
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(990, 0)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel23.TabIndex = 79
        '
        'trkHRCnt32
        '
        Me.trkHRCnt32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt32.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt32.LargeChange = 2
        Me.trkHRCnt32.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt32.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt32.Minimum = -10
        Me.trkHRCnt32.Name = "trkHRCnt32"
        Me.trkHRCnt32.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt32.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt32, "This slider determines the likelihood of a hit and run being called" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with a 3-2 count on the batte" & _
        "r." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'Label38
        '
        Me.Label38.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(4, 0)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(82, 32)
        Me.Label38.TabIndex = 61
        Me.Label38.Text = "3-2"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel22.ColumnCount = 1
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.trkHRCnt31, 0, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.Label37, 0, 0)
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(900, 0)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 2
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel22.TabIndex = 78
        '
        'trkHRCnt31
        '
        Me.trkHRCnt31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt31.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt31.LargeChange = 2
        Me.trkHRCnt31.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt31.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt31.Minimum = -10
        Me.trkHRCnt31.Name = "trkHRCnt31"
        Me.trkHRCnt31.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt31.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt31, "1")
        Me.trkHRCnt31.Value = 1
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 0)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 32)
        Me.Label37.TabIndex = 61
        Me.Label37.Text = "3-1"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel21.ColumnCount = 1
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.trkHRCnt30, 0, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(810, 0)
        Me.TableLayoutPanel21.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 2
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel21.TabIndex = 77
        '
        'trkHRCnt30
        '
        Me.trkHRCnt30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt30.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt30.LargeChange = 2
        Me.trkHRCnt30.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt30.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt30.Minimum = -10
        Me.trkHRCnt30.Name = "trkHRCnt30"
        Me.trkHRCnt30.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt30.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt30, "1")
        Me.trkHRCnt30.Value = 1
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 0)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(82, 32)
        Me.Label36.TabIndex = 61
        Me.Label36.Text = "3-0"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel20.ColumnCount = 1
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.trkHRCnt22, 0, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.Label35, 0, 0)
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(720, 0)
        Me.TableLayoutPanel20.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 2
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel20.TabIndex = 76
        '
        'trkHRCnt22
        '
        Me.trkHRCnt22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt22.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt22.LargeChange = 2
        Me.trkHRCnt22.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt22.Minimum = -10
        Me.trkHRCnt22.Name = "trkHRCnt22"
        Me.trkHRCnt22.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt22.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt22, "1")
        Me.trkHRCnt22.Value = 1
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 0)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(82, 32)
        Me.Label35.TabIndex = 61
        Me.Label35.Text = "2-2"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.trkHRCnt00, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label24, 0, 0)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel8.TabIndex = 62
        '
        'trkHRCnt00
        '
        Me.trkHRCnt00.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt00.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt00.LargeChange = 2
        Me.trkHRCnt00.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt00.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt00.Minimum = -10
        Me.trkHRCnt00.Name = "trkHRCnt00"
        Me.trkHRCnt00.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt00.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt00, "1")
        Me.trkHRCnt00.Value = 1
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(4, 0)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(82, 32)
        Me.Label24.TabIndex = 61
        Me.Label24.Text = "0-0"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.trkHRCnt01, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label28, 0, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(90, 0)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel12.TabIndex = 69
        '
        'trkHRCnt01
        '
        Me.trkHRCnt01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt01.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt01.LargeChange = 2
        Me.trkHRCnt01.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt01.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt01.Minimum = -10
        Me.trkHRCnt01.Name = "trkHRCnt01"
        Me.trkHRCnt01.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt01.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt01, "1")
        Me.trkHRCnt01.Value = 1
        '
        'Label28
        '
        Me.Label28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(4, 0)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 32)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "0-1"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.trkHRCnt02, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label29, 0, 0)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(180, 0)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel13.TabIndex = 70
        '
        'trkHRCnt02
        '
        Me.trkHRCnt02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt02.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt02.LargeChange = 2
        Me.trkHRCnt02.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt02.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt02.Minimum = -10
        Me.trkHRCnt02.Name = "trkHRCnt02"
        Me.trkHRCnt02.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt02.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt02, "1")
        Me.trkHRCnt02.Value = 1
        '
        'Label29
        '
        Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(4, 0)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 32)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "0-2"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.trkHRCnt10, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(270, 0)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel14.TabIndex = 71
        '
        'trkHRCnt10
        '
        Me.trkHRCnt10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt10.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt10.LargeChange = 2
        Me.trkHRCnt10.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt10.Minimum = -10
        Me.trkHRCnt10.Name = "trkHRCnt10"
        Me.trkHRCnt10.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt10.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt10, "1")
        Me.trkHRCnt10.Value = 1
        '
        'Label30
        '
        Me.Label30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(4, 0)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 32)
        Me.Label30.TabIndex = 61
        Me.Label30.Text = "1-0"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.trkHRCnt11, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.Label31, 0, 0)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(360, 0)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel15.TabIndex = 72
        '
        'trkHRCnt11
        '
        Me.trkHRCnt11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt11.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt11.LargeChange = 2
        Me.trkHRCnt11.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt11.Minimum = -10
        Me.trkHRCnt11.Name = "trkHRCnt11"
        Me.trkHRCnt11.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt11.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt11, "1")
        Me.trkHRCnt11.Value = 1
        '
        'Label31
        '
        Me.Label31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 0)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 32)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "1-1"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel16.ColumnCount = 1
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.trkHRCnt12, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.Label32, 0, 0)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(450, 0)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel16.TabIndex = 73
        '
        'trkHRCnt12
        '
        Me.trkHRCnt12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt12.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt12.LargeChange = 2
        Me.trkHRCnt12.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt12.Minimum = -10
        Me.trkHRCnt12.Name = "trkHRCnt12"
        Me.trkHRCnt12.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt12.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt12, "1")
        Me.trkHRCnt12.Value = 1
        '
        'Label32
        '
        Me.Label32.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(4, 0)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(82, 32)
        Me.Label32.TabIndex = 61
        Me.Label32.Text = "1-2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel17.ColumnCount = 1
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.trkHRCnt20, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label33, 0, 0)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(540, 0)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 2
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel17.TabIndex = 74
        '
        'trkHRCnt20
        '
        Me.trkHRCnt20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt20.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt20.LargeChange = 2
        Me.trkHRCnt20.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt20.Minimum = -10
        Me.trkHRCnt20.Name = "trkHRCnt20"
        Me.trkHRCnt20.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt20.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt20, "1")
        Me.trkHRCnt20.Value = 1
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 0)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(82, 32)
        Me.Label33.TabIndex = 61
        Me.Label33.Text = "2-0"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel18.ColumnCount = 1
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.trkHRCnt21, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.Label34, 0, 0)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(630, 0)
        Me.TableLayoutPanel18.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 2
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(90, 65)
        Me.TableLayoutPanel18.TabIndex = 75
        '
        'trkHRCnt21
        '
        Me.trkHRCnt21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.trkHRCnt21.BackColor = System.Drawing.Color.DarkGreen
        Me.trkHRCnt21.LargeChange = 2
        Me.trkHRCnt21.Location = New System.Drawing.Point(4, 37)
        Me.trkHRCnt21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkHRCnt21.Minimum = -10
        Me.trkHRCnt21.Name = "trkHRCnt21"
        Me.trkHRCnt21.Size = New System.Drawing.Size(82, 23)
        Me.trkHRCnt21.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.trkHRCnt21, "1")
        Me.trkHRCnt21.Value = 1
        '
        'Label34
        '
        Me.Label34.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 0)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(82, 32)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "2-1"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label22
        '
        Me.Label22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label22, 2)
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(8, 8)
        Me.Label22.Margin = New System.Windows.Forms.Padding(0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(282, 65)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Hit and Run"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLgHRAvg
        '
        Me.lblLgHRAvg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblLgHRAvg.AutoSize = True
        Me.lblLgHRAvg.BackColor = System.Drawing.Color.Gold
        Me.TableLayoutPanel6.SetColumnSpan(Me.lblLgHRAvg, 2)
        Me.lblLgHRAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLgHRAvg.ForeColor = System.Drawing.Color.Black
        Me.lblLgHRAvg.Location = New System.Drawing.Point(8, 333)
        Me.lblLgHRAvg.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLgHRAvg.Name = "lblLgHRAvg"
        Me.lblLgHRAvg.Size = New System.Drawing.Size(282, 65)
        Me.lblLgHRAvg.TabIndex = 77
        Me.lblLgHRAvg.Text = "League Avg/1000:"
        Me.lblLgHRAvg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLgHR100
        '
        Me.txtLgHR100.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtLgHR100.Location = New System.Drawing.Point(434, 337)
        Me.txtLgHR100.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgHR100.Name = "txtLgHR100"
        Me.txtLgHR100.Size = New System.Drawing.Size(135, 35)
        Me.txtLgHR100.TabIndex = 78
        Me.txtLgHR100.Text = "0"
        Me.txtLgHR100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgHR010
        '
        Me.txtLgHR010.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtLgHR010.Location = New System.Drawing.Point(575, 337)
        Me.txtLgHR010.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgHR010.Name = "txtLgHR010"
        Me.txtLgHR010.Size = New System.Drawing.Size(135, 35)
        Me.txtLgHR010.TabIndex = 79
        Me.txtLgHR010.Text = "0"
        Me.txtLgHR010.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgHR110
        '
        Me.txtLgHR110.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtLgHR110.Location = New System.Drawing.Point(857, 337)
        Me.txtLgHR110.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgHR110.Name = "txtLgHR110"
        Me.txtLgHR110.Size = New System.Drawing.Size(135, 35)
        Me.txtLgHR110.TabIndex = 80
        Me.txtLgHR110.Text = "0"
        Me.txtLgHR110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgHR101
        '
        Me.txtLgHR101.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtLgHR101.Location = New System.Drawing.Point(998, 337)
        Me.txtLgHR101.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgHR101.Name = "txtLgHR101"
        Me.txtLgHR101.Size = New System.Drawing.Size(135, 35)
        Me.txtLgHR101.TabIndex = 81
        Me.txtLgHR101.Text = "0"
        Me.txtLgHR101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Location = New System.Drawing.Point(434, 463)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(276, 65)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Hit and Run with 2 Out"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel52
        '
        Me.TableLayoutPanel52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel52.ColumnCount = 1
        Me.TableLayoutPanel52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel52.Controls.Add(Me.trkHR2Out, 0, 1)
        Me.TableLayoutPanel52.Location = New System.Drawing.Point(716, 466)
        Me.TableLayoutPanel52.Name = "TableLayoutPanel52"
        Me.TableLayoutPanel52.RowCount = 3
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
    End Sub

End Class
