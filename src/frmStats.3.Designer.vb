Partial Class frmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStats))
        Me.txtAddPG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPG.Location = New System.Drawing.Point(131, 396)
        Me.txtAddPG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPG.Multiline = True
        Me.txtAddPG.Name = "txtAddPG"
        Me.txtAddPG.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPG.TabIndex = 35
        Me.txtAddPGS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAddPGS.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPGS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPGS.Location = New System.Drawing.Point(192, 396)
        Me.txtAddPGS.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPGS.Multiline = True
        Me.txtAddPGS.Name = "txtAddPGS"
        Me.txtAddPGS.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPGS.TabIndex = 36
        Me.chkAllowMultipleEditsP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkAllowMultipleEditsP.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.chkAllowMultipleEditsP, 8)
        Me.chkAllowMultipleEditsP.Location = New System.Drawing.Point(898, 4)
        Me.chkAllowMultipleEditsP.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAllowMultipleEditsP.Name = "chkAllowMultipleEditsP"
        Me.chkAllowMultipleEditsP.Size = New System.Drawing.Size(490, 96)
        Me.chkAllowMultipleEditsP.TabIndex = 80
        Me.chkAllowMultipleEditsP.Text = "Allow Multiple Edits for Single Players"
        Me.chkAllowMultipleEditsP.UseVisualStyleBackColor = True
        Me.Label47.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(1203, 104)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 72)
        Me.Label47.TabIndex = 81
        Me.Label47.Text = "CG"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label48.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(1264, 104)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 72)
        Me.Label48.TabIndex = 82
        Me.Label48.Text = "SHO"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtStatCG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtStatCG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatCG.Location = New System.Drawing.Point(1203, 180)
        Me.txtStatCG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatCG.Multiline = True
        Me.txtStatCG.Name = "txtStatCG"
        Me.txtStatCG.Size = New System.Drawing.Size(53, 64)
        Me.txtStatCG.TabIndex = 18
        Me.txtStatSHO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtStatSHO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSHO.Location = New System.Drawing.Point(1264, 180)
        Me.txtStatSHO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSHO.Multiline = True
        Me.txtStatSHO.Name = "txtStatSHO"
        Me.txtStatSHO.Size = New System.Drawing.Size(53, 64)
        Me.txtStatSHO.TabIndex = 19
        Me.txtAddSHO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAddSHO.BackColor = System.Drawing.Color.MintCream
        Me.txtAddSHO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddSHO.Location = New System.Drawing.Point(1264, 396)
        Me.txtAddSHO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddSHO.Multiline = True
        Me.txtAddSHO.Name = "txtAddSHO"
        Me.txtAddSHO.Size = New System.Drawing.Size(53, 64)
        Me.txtAddSHO.TabIndex = 54
        Me.txtAddCG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAddCG.BackColor = System.Drawing.Color.MintCream
        Me.txtAddCG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddCG.Location = New System.Drawing.Point(1203, 396)
        Me.txtAddCG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddCG.Multiline = True
        Me.txtAddCG.Name = "txtAddCG"
        Me.txtAddCG.Size = New System.Drawing.Size(53, 64)
        Me.txtAddCG.TabIndex = 53
        Me.rdoAddToLeftP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rdoAddToLeftP.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.rdoAddToLeftP, 3)
        Me.rdoAddToLeftP.Location = New System.Drawing.Point(1020, 468)
        Me.rdoAddToLeftP.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoAddToLeftP.Name = "rdoAddToLeftP"
        Me.rdoAddToLeftP.Size = New System.Drawing.Size(175, 96)
        Me.rdoAddToLeftP.TabIndex = 0
        Me.rdoAddToLeftP.Text = "Add to Left"
        Me.rdoAddToLeftP.UseVisualStyleBackColor = True
        Me.rdoAddToRightP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rdoAddToRightP.AutoSize = True
        Me.rdoAddToRightP.Checked = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.rdoAddToRightP, 3)
        Me.rdoAddToRightP.Location = New System.Drawing.Point(1203, 468)
        Me.rdoAddToRightP.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoAddToRightP.Name = "rdoAddToRightP"
        Me.rdoAddToRightP.Size = New System.Drawing.Size(185, 96)
        Me.rdoAddToRightP.TabIndex = 1
        Me.rdoAddToRightP.TabStop = True
        Me.rdoAddToRightP.Text = "Add to Right"
        Me.rdoAddToRightP.UseVisualStyleBackColor = True
        Me.TabPage4.BackColor = System.Drawing.Color.PeachPuff
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Fielding Editor"
        Me.TableLayoutPanel5.ColumnCount = 18
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.574469!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.319149!))
        Me.TableLayoutPanel5.Controls.Add(Me.cboFielder, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label44, 4, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label45, 3, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label46, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldPO, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldA, 3, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldE, 4, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label60, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 12, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.Label63, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldG, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.cboPosition, 6, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldAddG, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldAddPO, 2, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldAddA, 3, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldAddE, 4, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Label62, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.btnSaveHandStatsField, 6, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.btnAddtoStatsField, 6, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.txtFieldPB, 5, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label50, 5, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.chkAllowMultipleEditsFielder, 10, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 9
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.98901!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.98901!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.98901!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.98901!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.98901!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 21.97802!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1392, 884)
        Me.TableLayoutPanel5.TabIndex = 1
        Me.cboFielder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.SetColumnSpan(Me.cboFielder, 6)
        Me.cboFielder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFielder.FormattingEnabled = True
        Me.cboFielder.Location = New System.Drawing.Point(4, 4)
        Me.cboFielder.Margin = New System.Windows.Forms.Padding(4)
        Me.cboFielder.Name = "cboFielder"
        Me.cboFielder.Size = New System.Drawing.Size(495, 33)
        Me.cboFielder.TabIndex = 0
        Me.Label44.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(359, 97)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(66, 67)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "E"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label45.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(285, 97)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(66, 67)
        Me.Label45.TabIndex = 5
        Me.Label45.Text = "A"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label46.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(211, 97)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(66, 67)
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "PO"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtFieldPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldPO.Location = New System.Drawing.Point(211, 168)
        Me.txtFieldPO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldPO.Multiline = True
        Me.txtFieldPO.Name = "txtFieldPO"
        Me.txtFieldPO.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldPO.TabIndex = 1
        Me.txtFieldA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldA.Location = New System.Drawing.Point(285, 168)
        Me.txtFieldA.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldA.Multiline = True
        Me.txtFieldA.Name = "txtFieldA"
        Me.txtFieldA.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldA.TabIndex = 2
        Me.txtFieldE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldE.Location = New System.Drawing.Point(359, 168)
        Me.txtFieldE.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldE.Multiline = True
        Me.txtFieldE.Name = "txtFieldE"
        Me.txtFieldE.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldE.TabIndex = 3
        Me.Label60.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(4, 164)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 67)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "Total:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.TableLayoutPanel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel5.SetColumnSpan(Me.TableLayoutPanel6, 6)
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(951, 496)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(437, 89)
        Me.TableLayoutPanel6.TabIndex = 52
        Me.Label63.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(137, 97)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(66, 67)
        Me.Label63.TabIndex = 70
        Me.Label63.Text = "G"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtFieldG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldG.Location = New System.Drawing.Point(137, 168)
        Me.txtFieldG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldG.Multiline = True
        Me.txtFieldG.Name = "txtFieldG"
        Me.txtFieldG.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldG.TabIndex = 0
        Me.cboPosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cboPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosition.FormattingEnabled = True
        Me.cboPosition.Items.AddRange(New Object() {"P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF"})
        Me.cboPosition.Location = New System.Drawing.Point(507, 4)
        Me.cboPosition.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPosition.Name = "cboPosition"
        Me.cboPosition.Size = New System.Drawing.Size(66, 33)
        Me.cboPosition.TabIndex = 71
        Me.txtFieldAddG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldAddG.BackColor = System.Drawing.Color.MintCream
        Me.txtFieldAddG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldAddG.Location = New System.Drawing.Point(137, 235)
        Me.txtFieldAddG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldAddG.Multiline = True
        Me.txtFieldAddG.Name = "txtFieldAddG"
        Me.txtFieldAddG.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldAddG.TabIndex = 33
        Me.txtFieldAddPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldAddPO.BackColor = System.Drawing.Color.MintCream
        Me.txtFieldAddPO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldAddPO.Location = New System.Drawing.Point(211, 235)
        Me.txtFieldAddPO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldAddPO.Multiline = True
        Me.txtFieldAddPO.Name = "txtFieldAddPO"
        Me.txtFieldAddPO.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldAddPO.TabIndex = 34
        Me.txtFieldAddA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldAddA.BackColor = System.Drawing.Color.MintCream
        Me.txtFieldAddA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldAddA.Location = New System.Drawing.Point(285, 235)
        Me.txtFieldAddA.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldAddA.Multiline = True
        Me.txtFieldAddA.Name = "txtFieldAddA"
        Me.txtFieldAddA.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldAddA.TabIndex = 35
        Me.txtFieldAddE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldAddE.BackColor = System.Drawing.Color.MintCream
        Me.txtFieldAddE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldAddE.Location = New System.Drawing.Point(359, 235)
        Me.txtFieldAddE.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldAddE.Multiline = True
        Me.txtFieldAddE.Name = "txtFieldAddE"
        Me.txtFieldAddE.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldAddE.TabIndex = 36
        Me.Label62.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(4, 231)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(125, 67)
        Me.Label62.TabIndex = 50
        Me.Label62.Text = "Add to Totals:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.btnSaveHandStatsField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnSaveHandStatsField.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnSaveHandStatsField.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnSaveHandStatsField.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveHandStatsField.Image = CType(resources.GetObject("btnSaveHandStatsField.Image"), System.Drawing.Image)
        Me.btnSaveHandStatsField.Location = New System.Drawing.Point(507, 168)
        Me.btnSaveHandStatsField.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveHandStatsField.Name = "btnSaveHandStatsField"
        Me.btnSaveHandStatsField.Size = New System.Drawing.Size(66, 59)
        Me.btnSaveHandStatsField.TabIndex = 16
        Me.ToolTip2.SetToolTip(Me.btnSaveHandStatsField, "Save")
        Me.btnSaveHandStatsField.UseVisualStyleBackColor = True
        Me.btnAddtoStatsField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnAddtoStatsField.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnAddtoStatsField.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnAddtoStatsField.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddtoStatsField.Location = New System.Drawing.Point(507, 235)
        Me.btnAddtoStatsField.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddtoStatsField.Name = "btnAddtoStatsField"
        Me.btnAddtoStatsField.Size = New System.Drawing.Size(66, 59)
        Me.btnAddtoStatsField.TabIndex = 49
        Me.btnAddtoStatsField.Text = "Add"
        Me.ToolTip2.SetToolTip(Me.btnAddtoStatsField, "Add")
        Me.btnAddtoStatsField.UseVisualStyleBackColor = True
        Me.txtFieldPB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtFieldPB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFieldPB.Location = New System.Drawing.Point(433, 168)
        Me.txtFieldPB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFieldPB.Multiline = True
        Me.txtFieldPB.Name = "txtFieldPB"
        Me.txtFieldPB.Size = New System.Drawing.Size(66, 59)
        Me.txtFieldPB.TabIndex = 73
        Me.Label50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(433, 97)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(66, 67)
        Me.Label50.TabIndex = 74
        Me.Label50.Text = "PB"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkAllowMultipleEditsFielder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chkAllowMultipleEditsFielder.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.chkAllowMultipleEditsFielder, 8)
        Me.chkAllowMultipleEditsFielder.Location = New System.Drawing.Point(803, 4)
        Me.chkAllowMultipleEditsFielder.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAllowMultipleEditsFielder.Name = "chkAllowMultipleEditsFielder"
        Me.chkAllowMultipleEditsFielder.Size = New System.Drawing.Size(585, 89)
        Me.chkAllowMultipleEditsFielder.TabIndex = 72
        Me.chkAllowMultipleEditsFielder.Text = "Allow Multiple Edits for Single Players"
        Me.chkAllowMultipleEditsFielder.UseVisualStyleBackColor = True
        Me.TabPage5.Controls.Add(Me.TextBox1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Text Display"
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(1392, 884)
        Me.TextBox1.TabIndex = 2
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Special Reports"
        Me.TabPage6.UseVisualStyleBackColor = True
        Me.TableLayoutPanel7.ColumnCount = 12
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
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
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 6, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label51, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label52, 1, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.Label53, 1, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.lstSpecialReportsPitch, 1, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.lstSpecialReportsHit, 1, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.lstSpecialReportsField, 1, 8)
        Me.TableLayoutPanel7.Controls.Add(Me.btnGenerate, 10, 10)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 12
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1392, 884)
        Me.TableLayoutPanel7.TabIndex = 0
        Me.TableLayoutPanel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel7.SetColumnSpan(Me.TableLayoutPanel8, 5)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.ToolStrip2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lstTeams, 0, 1)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(693, 8)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel7.SetRowSpan(Me.TableLayoutPanel8, 9)
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.834101!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 92.1659!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(679, 777)
        Me.TableLayoutPanel8.TabIndex = 1
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnSelectAll, Me.tbBtnSelectNone, Me.tbBtnSelectLg1, Me.tbBtnSelectLg2})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(679, 28)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        Me.tbBtnSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSelectAll.Image = CType(resources.GetObject("tbBtnSelectAll.Image"), System.Drawing.Image)
        Me.tbBtnSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectAll.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectAll.Name = "tbBtnSelectAll"
        Me.tbBtnSelectAll.Size = New System.Drawing.Size(28, 28)
        Me.tbBtnSelectAll.ToolTipText = "Select All"
        Me.tbBtnSelectNone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSelectNone.Image = CType(resources.GetObject("tbBtnSelectNone.Image"), System.Drawing.Image)
        Me.tbBtnSelectNone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectNone.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectNone.Name = "tbBtnSelectNone"
        Me.tbBtnSelectNone.Size = New System.Drawing.Size(28, 28)
        Me.tbBtnSelectNone.ToolTipText = "Select None"
        Me.tbBtnSelectLg1.AutoSize = False
        Me.tbBtnSelectLg1.BackColor = System.Drawing.Color.Transparent
        Me.tbBtnSelectLg1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tbBtnSelectLg1.Image = CType(resources.GetObject("tbBtnSelectLg1.Image"), System.Drawing.Image)
        Me.tbBtnSelectLg1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectLg1.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectLg1.Name = "tbBtnSelectLg1"
        Me.tbBtnSelectLg1.Size = New System.Drawing.Size(50, 25)
        Me.tbBtnSelectLg1.Text = "1"
        Me.tbBtnSelectLg1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tbBtnSelectLg1.ToolTipText = "Select League 1"
        Me.tbBtnSelectLg2.AutoSize = False
        Me.tbBtnSelectLg2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tbBtnSelectLg2.Image = CType(resources.GetObject("tbBtnSelectLg2.Image"), System.Drawing.Image)
        Me.tbBtnSelectLg2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSelectLg2.Margin = New System.Windows.Forms.Padding(0)
        Me.tbBtnSelectLg2.Name = "tbBtnSelectLg2"
        Me.tbBtnSelectLg2.Size = New System.Drawing.Size(50, 25)
        Me.tbBtnSelectLg2.Text = "2"
        Me.tbBtnSelectLg2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.tbBtnSelectLg2.ToolTipText = "Select League 2"
        Me.lstTeams.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTeams.CheckBoxes = True
        Me.lstTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTeams.Location = New System.Drawing.Point(3, 63)
        Me.lstTeams.MultiSelect = False
        Me.lstTeams.Name = "lstTeams"
        Me.lstTeams.Size = New System.Drawing.Size(673, 711)
        Me.lstTeams.TabIndex = 2
        Me.lstTeams.UseCompatibleStateImageBehavior = False
        Me.lstTeams.View = System.Windows.Forms.View.List
        Me.Label51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(8, 5)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(131, 87)
        Me.Label51.TabIndex = 4
        Me.Label51.Text = "Hitting:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label52.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(8, 266)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(131, 87)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "Pitching:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(8, 527)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(131, 87)
        Me.Label53.TabIndex = 6
        Me.Label53.Text = "Fielding:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lstSpecialReportsPitch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.SetColumnSpan(Me.lstSpecialReportsPitch, 4)
        Me.lstSpecialReportsPitch.FormattingEnabled = True
        Me.lstSpecialReportsPitch.ItemHeight = 25
        Me.lstSpecialReportsPitch.Items.AddRange(New Object() {"Pitching", "-L/R/Tot Splits", "-L Splits", "-R Splits", "Actual Totals"})
        Me.lstSpecialReportsPitch.Location = New System.Drawing.Point(8, 356)
        Me.lstSpecialReportsPitch.MultiColumn = True
        Me.lstSpecialReportsPitch.Name = "lstSpecialReportsPitch"
        Me.TableLayoutPanel7.SetRowSpan(Me.lstSpecialReportsPitch, 2)
        Me.lstSpecialReportsPitch.Size = New System.Drawing.Size(542, 154)
        Me.lstSpecialReportsPitch.TabIndex = 7
        Me.lstSpecialReportsHit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.SetColumnSpan(Me.lstSpecialReportsHit, 4)
        Me.lstSpecialReportsHit.FormattingEnabled = True
        Me.lstSpecialReportsHit.ItemHeight = 25
        Me.lstSpecialReportsHit.Items.AddRange(New Object() {"Hitting", "-L/R/Tot Splits", "-L Splits", "-R Splits", "Actual Totals"})
        Me.lstSpecialReportsHit.Location = New System.Drawing.Point(8, 95)
        Me.lstSpecialReportsHit.MultiColumn = True
        Me.lstSpecialReportsHit.Name = "lstSpecialReportsHit"
        Me.TableLayoutPanel7.SetRowSpan(Me.lstSpecialReportsHit, 2)
        Me.lstSpecialReportsHit.Size = New System.Drawing.Size(542, 154)
        Me.lstSpecialReportsHit.TabIndex = 3
        Me.lstSpecialReportsField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.SetColumnSpan(Me.lstSpecialReportsField, 4)
        Me.lstSpecialReportsField.FormattingEnabled = True
        Me.lstSpecialReportsField.ItemHeight = 25
        Me.lstSpecialReportsField.Items.AddRange(New Object() {"All", "-P", "-C", "-1B", "-2B", "-3B", "-SS", "-LF", "-CF", "-RF", "Actual Totals"})
        Me.lstSpecialReportsField.Location = New System.Drawing.Point(8, 617)
        Me.lstSpecialReportsField.MultiColumn = True
        Me.lstSpecialReportsField.Name = "lstSpecialReportsField"
        Me.TableLayoutPanel7.SetRowSpan(Me.lstSpecialReportsField, 2)
        Me.lstSpecialReportsField.Size = New System.Drawing.Size(542, 154)
        Me.lstSpecialReportsField.TabIndex = 8
        Me.btnGenerate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnGenerate.BackColor = System.Drawing.Color.DarkGreen
        Me.btnGenerate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnGenerate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Green
        Me.btnGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerate.ForeColor = System.Drawing.Color.White
        Me.btnGenerate.Location = New System.Drawing.Point(1241, 791)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(131, 81)
        Me.btnGenerate.TabIndex = 2
        Me.btnGenerate.Text = "Generate"
        Me.btnGenerate.UseVisualStyleBackColor = False
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Extracted Stats"
        Me.TabPage7.UseVisualStyleBackColor = True
        Me.TableLayoutPanel9.ColumnCount = 12
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.lstExtractedReportsTeam, 1, 11)
    End Sub

End Class
