Partial Class frmGameOptions
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.lblRatVP.Name = "lblRatVP"
        Me.lblRatVP.Size = New System.Drawing.Size(75, 30)
        Me.lblRatVP.TabIndex = 3
        Me.lblRatVP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkVUseDH
        '
        Me.chkVUseDH.AutoSize = True
        Me.chkVUseDH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkVUseDH.Location = New System.Drawing.Point(661, 410)
        Me.chkVUseDH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkVUseDH.Name = "chkVUseDH"
        Me.chkVUseDH.Size = New System.Drawing.Size(321, 30)
        Me.chkVUseDH.TabIndex = 12
        Me.chkVUseDH.Text = "Use DH"
        Me.chkVUseDH.UseVisualStyleBackColor = True
        '
        'lblVisitor
        '
        Me.lblVisitor.AutoSize = True
        Me.lblVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitor.Location = New System.Drawing.Point(5, 0)
        Me.lblVisitor.Name = "lblVisitor"
        Me.lblVisitor.Size = New System.Drawing.Size(324, 34)
        Me.lblVisitor.TabIndex = 0
        Me.lblVisitor.Text = "Visitor"
        Me.lblVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 2
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.btnDisplayPlayerV, 0, 0)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(332, 478)
        Me.TableLayoutPanel28.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 1
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel28.TabIndex = 14
        '
        'btnDisplayPlayerV
        '
        Me.btnDisplayPlayerV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayPlayerV.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDisplayPlayerV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisplayPlayerV.Location = New System.Drawing.Point(3, 2)
        Me.btnDisplayPlayerV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDisplayPlayerV.Name = "btnDisplayPlayerV"
        Me.btnDisplayPlayerV.Size = New System.Drawing.Size(154, 26)
        Me.btnDisplayPlayerV.TabIndex = 0
        Me.btnDisplayPlayerV.Text = "Display Player"
        Me.btnDisplayPlayerV.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnDisplayPlayerV, "Display the selected visiting player")
        '
        'txtVLineupName
        '
        Me.txtVLineupName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVLineupName.Location = New System.Drawing.Point(661, 70)
        Me.txtVLineupName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtVLineupName.Name = "txtVLineupName"
        Me.txtVLineupName.Size = New System.Drawing.Size(321, 30)
        Me.txtVLineupName.TabIndex = 2
        '
        'cboPresetV
        '
        Me.cboPresetV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPresetV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPresetV.FormattingEnabled = True
        Me.cboPresetV.Location = New System.Drawing.Point(661, 36)
        Me.cboPresetV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPresetV.Name = "cboPresetV"
        Me.cboPresetV.Size = New System.Drawing.Size(321, 33)
        Me.cboPresetV.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cboPresetV, "Preset lineups")
        '
        'txtMedicalV
        '
        Me.txtMedicalV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedicalV.Location = New System.Drawing.Point(5, 478)
        Me.txtMedicalV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMedicalV.Multiline = True
        Me.txtMedicalV.Name = "txtMedicalV"
        Me.TableLayoutPanel6.SetRowSpan(Me.txtMedicalV, 2)
        Me.txtMedicalV.ReadOnly = True
        Me.txtMedicalV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMedicalV.Size = New System.Drawing.Size(321, 64)
        Me.txtMedicalV.TabIndex = 15
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.ColumnCount = 5
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Label4, 1, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Label6, 3, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Label7, 4, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountPitchers, 0, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountCatchers, 1, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountIF, 2, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountOF, 3, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.lblVCountTotal, 4, 1)
        Me.TableLayoutPanel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(332, 512)
        Me.TableLayoutPanel32.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 2
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel32.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "P"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(67, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "C"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Location = New System.Drawing.Point(131, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "IF"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Location = New System.Drawing.Point(195, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 15)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "OF"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Location = New System.Drawing.Point(259, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Total"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVCountPitchers
        '
        Me.lblVCountPitchers.AutoSize = True
        Me.lblVCountPitchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountPitchers.Location = New System.Drawing.Point(3, 15)
        Me.lblVCountPitchers.Name = "lblVCountPitchers"
        Me.lblVCountPitchers.Size = New System.Drawing.Size(58, 15)
        Me.lblVCountPitchers.TabIndex = 5
        Me.lblVCountPitchers.Text = "0"
        Me.lblVCountPitchers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVCountCatchers
        '
        Me.lblVCountCatchers.AutoSize = True
        Me.lblVCountCatchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountCatchers.Location = New System.Drawing.Point(67, 15)
        Me.lblVCountCatchers.Name = "lblVCountCatchers"
        Me.lblVCountCatchers.Size = New System.Drawing.Size(58, 15)
        Me.lblVCountCatchers.TabIndex = 6
        Me.lblVCountCatchers.Text = "0"
        Me.lblVCountCatchers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVCountIF
        '
        Me.lblVCountIF.AutoSize = True
        Me.lblVCountIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountIF.Location = New System.Drawing.Point(131, 15)
        Me.lblVCountIF.Name = "lblVCountIF"
        Me.lblVCountIF.Size = New System.Drawing.Size(58, 15)
        Me.lblVCountIF.TabIndex = 7
        Me.lblVCountIF.Text = "0"
        Me.lblVCountIF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVCountOF
        '
        Me.lblVCountOF.AutoSize = True
        Me.lblVCountOF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountOF.Location = New System.Drawing.Point(195, 15)
        Me.lblVCountOF.Name = "lblVCountOF"
        Me.lblVCountOF.Size = New System.Drawing.Size(58, 15)
        Me.lblVCountOF.TabIndex = 8
        Me.lblVCountOF.Text = "0"
        Me.lblVCountOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVCountTotal
        '
        Me.lblVCountTotal.AutoSize = True
        Me.lblVCountTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVCountTotal.Location = New System.Drawing.Point(259, 15)
        Me.lblVCountTotal.Name = "lblVCountTotal"
        Me.lblVCountTotal.Size = New System.Drawing.Size(58, 15)
        Me.lblVCountTotal.TabIndex = 9
        Me.lblVCountTotal.Text = "0"
        Me.lblVCountTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel17)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(987, 544)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Home Roster/Lineup"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 6
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel18, 4, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel19, 4, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel20, 4, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel21, 4, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel22, 4, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel23, 4, 8)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel24, 4, 9)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel25, 4, 10)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel26, 4, 11)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel29, 4, 13)
        Me.TableLayoutPanel17.Controls.Add(Me.chkHUseDH, 4, 12)
        Me.TableLayoutPanel17.Controls.Add(Me.lblHome, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel30, 2, 14)
        Me.TableLayoutPanel17.Controls.Add(Me.txtHLineupName, 4, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.cboPresetH, 4, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.txtMedicalH, 1, 14)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel33, 2, 15)
        Me.TableLayoutPanel17.Controls.Add(Me.lstViewHome, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel31, 4, 14)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 16
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(987, 544)
        Me.TableLayoutPanel17.TabIndex = 1
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 4
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.btnH1, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.lblH1, 1, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.cboPosH1, 2, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.lblRatH1, 3, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(661, 104)
        Me.TableLayoutPanel18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel18.TabIndex = 2
        '
        'btnH1
        '
        Me.btnH1.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH1.ForeColor = System.Drawing.Color.White
        Me.btnH1.Location = New System.Drawing.Point(0, 0)
        Me.btnH1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH1.Name = "btnH1"
        Me.btnH1.Size = New System.Drawing.Size(32, 30)
        Me.btnH1.TabIndex = 3
        Me.btnH1.Tag = "1"
        Me.btnH1.Text = "1"
        Me.btnH1.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH1, "1")
        '
        'lblH1
        '
        Me.lblH1.AutoSize = True
        Me.lblH1.BackColor = System.Drawing.Color.White
        Me.lblH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH1.Location = New System.Drawing.Point(35, 0)
        Me.lblH1.Name = "lblH1"
        Me.lblH1.Size = New System.Drawing.Size(154, 30)
        Me.lblH1.TabIndex = 3
        Me.lblH1.Tag = "1"
        Me.lblH1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH1
        '
        Me.cboPosH1.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH1.ForeColor = System.Drawing.Color.White
        Me.cboPosH1.FormattingEnabled = True
        Me.cboPosH1.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH1.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH1.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH1.Name = "cboPosH1"
        Me.cboPosH1.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH1.TabIndex = 3
        Me.cboPosH1.Tag = "1"
        '
        'lblRatH1
        '
        Me.lblRatH1.AutoSize = True
        Me.lblRatH1.BackColor = System.Drawing.Color.White
        Me.lblRatH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH1.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH1.Name = "lblRatH1"
        Me.lblRatH1.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH1.TabIndex = 3
        Me.lblRatH1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.ColumnCount = 4
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.btnH2, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.lblH2, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.cboPosH2, 2, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.lblRatH2, 3, 0)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(661, 138)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 1
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel19.TabIndex = 3
        '
        'btnH2
        '
        Me.btnH2.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH2.ForeColor = System.Drawing.Color.White
        Me.btnH2.Location = New System.Drawing.Point(0, 0)
        Me.btnH2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH2.Name = "btnH2"
        Me.btnH2.Size = New System.Drawing.Size(32, 30)
        Me.btnH2.TabIndex = 3
        Me.btnH2.Tag = "2"
        Me.btnH2.Text = "2"
        Me.btnH2.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH2, "2")
        '
        'lblH2
        '
        Me.lblH2.AutoSize = True
        Me.lblH2.BackColor = System.Drawing.Color.White
        Me.lblH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH2.Location = New System.Drawing.Point(35, 0)
        Me.lblH2.Name = "lblH2"
        Me.lblH2.Size = New System.Drawing.Size(154, 30)
        Me.lblH2.TabIndex = 3
        Me.lblH2.Tag = "2"
        Me.lblH2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH2
        '
        Me.cboPosH2.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH2.ForeColor = System.Drawing.Color.White
        Me.cboPosH2.FormattingEnabled = True
        Me.cboPosH2.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH2.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH2.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH2.Name = "cboPosH2"
        Me.cboPosH2.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH2.TabIndex = 3
        Me.cboPosH2.Tag = "2"
        '
        'lblRatH2
        '
        Me.lblRatH2.AutoSize = True
        Me.lblRatH2.BackColor = System.Drawing.Color.White
        Me.lblRatH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH2.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH2.Name = "lblRatH2"
        Me.lblRatH2.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH2.TabIndex = 3
        Me.lblRatH2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 4
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.btnH3, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.lblH3, 1, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.cboPosH3, 2, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.lblRatH3, 3, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(661, 172)
        Me.TableLayoutPanel20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 1
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel20.TabIndex = 4
        '
        'btnH3
        '
        Me.btnH3.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH3.ForeColor = System.Drawing.Color.White
        Me.btnH3.Location = New System.Drawing.Point(0, 0)
        Me.btnH3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH3.Name = "btnH3"
        Me.btnH3.Size = New System.Drawing.Size(32, 30)
        Me.btnH3.TabIndex = 3
        Me.btnH3.Tag = "3"
        Me.btnH3.Text = "3"
        Me.btnH3.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH3, "3")
        '
        'lblH3
        '
        Me.lblH3.AutoSize = True
        Me.lblH3.BackColor = System.Drawing.Color.White
        Me.lblH3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH3.Location = New System.Drawing.Point(35, 0)
        Me.lblH3.Name = "lblH3"
        Me.lblH3.Size = New System.Drawing.Size(154, 30)
        Me.lblH3.TabIndex = 3
        Me.lblH3.Tag = "3"
        Me.lblH3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH3
        '
        Me.cboPosH3.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH3.ForeColor = System.Drawing.Color.White
        Me.cboPosH3.FormattingEnabled = True
        Me.cboPosH3.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH3.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH3.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH3.Name = "cboPosH3"
        Me.cboPosH3.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH3.TabIndex = 3
        Me.cboPosH3.Tag = "3"
        '
        'lblRatH3
        '
        Me.lblRatH3.AutoSize = True
        Me.lblRatH3.BackColor = System.Drawing.Color.White
        Me.lblRatH3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH3.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH3.Name = "lblRatH3"
        Me.lblRatH3.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH3.TabIndex = 3
        Me.lblRatH3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 4
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.btnH4, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.lblH4, 1, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.cboPosH4, 2, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.lblRatH4, 3, 0)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(661, 206)
        Me.TableLayoutPanel21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 1
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel21.TabIndex = 5
        '
        'btnH4
        '
        Me.btnH4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH4.ForeColor = System.Drawing.Color.White
        Me.btnH4.Location = New System.Drawing.Point(0, 0)
        Me.btnH4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH4.Name = "btnH4"
        Me.btnH4.Size = New System.Drawing.Size(32, 30)
        Me.btnH4.TabIndex = 3
        Me.btnH4.Tag = "4"
        Me.btnH4.Text = "4"
        Me.btnH4.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH4, "4")
        '
        'lblH4
        '
        Me.lblH4.AutoSize = True
        Me.lblH4.BackColor = System.Drawing.Color.White
        Me.lblH4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH4.Location = New System.Drawing.Point(35, 0)
        Me.lblH4.Name = "lblH4"
        Me.lblH4.Size = New System.Drawing.Size(154, 30)
        Me.lblH4.TabIndex = 3
        Me.lblH4.Tag = "4"
        Me.lblH4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH4
        '
        Me.cboPosH4.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH4.ForeColor = System.Drawing.Color.White
        Me.cboPosH4.FormattingEnabled = True
        Me.cboPosH4.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH4.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH4.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH4.Name = "cboPosH4"
        Me.cboPosH4.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH4.TabIndex = 3
        Me.cboPosH4.Tag = "4"
        '
        'lblRatH4
        '
        Me.lblRatH4.AutoSize = True
        Me.lblRatH4.BackColor = System.Drawing.Color.White
        Me.lblRatH4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH4.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH4.Name = "lblRatH4"
        Me.lblRatH4.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH4.TabIndex = 3
        Me.lblRatH4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.ColumnCount = 4
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.btnH5, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.lblH5, 1, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.cboPosH5, 2, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.lblRatH5, 3, 0)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(661, 240)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 1
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel22.TabIndex = 6
        '
        'btnH5
        '
        Me.btnH5.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH5.ForeColor = System.Drawing.Color.White
        Me.btnH5.Location = New System.Drawing.Point(0, 0)
        Me.btnH5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH5.Name = "btnH5"
        Me.btnH5.Size = New System.Drawing.Size(32, 30)
        Me.btnH5.TabIndex = 3
        Me.btnH5.Tag = "5"
        Me.btnH5.Text = "5"
        Me.btnH5.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH5, "5")
        '
        'lblH5
        '
        Me.lblH5.AutoSize = True
        Me.lblH5.BackColor = System.Drawing.Color.White
        Me.lblH5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH5.Location = New System.Drawing.Point(35, 0)
        Me.lblH5.Name = "lblH5"
        Me.lblH5.Size = New System.Drawing.Size(154, 30)
        Me.lblH5.TabIndex = 3
        Me.lblH5.Tag = "5"
        Me.lblH5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH5
        '
        Me.cboPosH5.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH5.ForeColor = System.Drawing.Color.White
        Me.cboPosH5.FormattingEnabled = True
        Me.cboPosH5.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH5.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH5.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH5.Name = "cboPosH5"
        Me.cboPosH5.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH5.TabIndex = 3
        Me.cboPosH5.Tag = "5"
        '
        'lblRatH5
        '
        Me.lblRatH5.AutoSize = True
        Me.lblRatH5.BackColor = System.Drawing.Color.White
        Me.lblRatH5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH5.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH5.Name = "lblRatH5"
        Me.lblRatH5.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH5.TabIndex = 3
        Me.lblRatH5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 4
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.btnH6, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.lblH6, 1, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.cboPosH6, 2, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.lblRatH6, 3, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(661, 274)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 1
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel23.TabIndex = 7
        '
        'btnH6
        '
        Me.btnH6.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH6.ForeColor = System.Drawing.Color.White
        Me.btnH6.Location = New System.Drawing.Point(0, 0)
        Me.btnH6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH6.Name = "btnH6"
        Me.btnH6.Size = New System.Drawing.Size(32, 30)
        Me.btnH6.TabIndex = 3
        Me.btnH6.Tag = "6"
        Me.btnH6.Text = "6"
        Me.btnH6.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH6, "6")
        '
        'lblH6
        '
        Me.lblH6.AutoSize = True
        Me.lblH6.BackColor = System.Drawing.Color.White
        Me.lblH6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH6.Location = New System.Drawing.Point(35, 0)
        Me.lblH6.Name = "lblH6"
        Me.lblH6.Size = New System.Drawing.Size(154, 30)
        Me.lblH6.TabIndex = 3
        Me.lblH6.Tag = "6"
        Me.lblH6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH6
        '
        Me.cboPosH6.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH6.ForeColor = System.Drawing.Color.White
        Me.cboPosH6.FormattingEnabled = True
        Me.cboPosH6.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH6.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH6.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH6.Name = "cboPosH6"
        Me.cboPosH6.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH6.TabIndex = 3
        Me.cboPosH6.Tag = "6"
        '
        'lblRatH6
        '
        Me.lblRatH6.AutoSize = True
        Me.lblRatH6.BackColor = System.Drawing.Color.White
        Me.lblRatH6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH6.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH6.Name = "lblRatH6"
        Me.lblRatH6.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH6.TabIndex = 3
        Me.lblRatH6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 4
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.btnH7, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.lblH7, 1, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.cboPosH7, 2, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.lblRatH7, 3, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(661, 308)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel24.TabIndex = 8
        '
        'btnH7
        '
        Me.btnH7.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH7.ForeColor = System.Drawing.Color.White
        Me.btnH7.Location = New System.Drawing.Point(0, 0)
        Me.btnH7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH7.Name = "btnH7"
        Me.btnH7.Size = New System.Drawing.Size(32, 30)
        Me.btnH7.TabIndex = 3
        Me.btnH7.Tag = "7"
        Me.btnH7.Text = "7"
        Me.btnH7.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH7, "7")
        '
        'lblH7
        '
        Me.lblH7.AutoSize = True
        Me.lblH7.BackColor = System.Drawing.Color.White
        Me.lblH7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH7.Location = New System.Drawing.Point(35, 0)
        Me.lblH7.Name = "lblH7"
        Me.lblH7.Size = New System.Drawing.Size(154, 30)
        Me.lblH7.TabIndex = 3
        Me.lblH7.Tag = "7"
        Me.lblH7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH7
        '
        Me.cboPosH7.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH7.ForeColor = System.Drawing.Color.White
        Me.cboPosH7.FormattingEnabled = True
        Me.cboPosH7.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH7.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH7.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH7.Name = "cboPosH7"
        Me.cboPosH7.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH7.TabIndex = 3
        Me.cboPosH7.Tag = "7"
        '
        'lblRatH7
        '
        Me.lblRatH7.AutoSize = True
        Me.lblRatH7.BackColor = System.Drawing.Color.White
        Me.lblRatH7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH7.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH7.Name = "lblRatH7"
        Me.lblRatH7.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH7.TabIndex = 3
        Me.lblRatH7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.ColumnCount = 4
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.btnH8, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.lblH8, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.cboPosH8, 2, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.lblRatH8, 3, 0)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(661, 342)
        Me.TableLayoutPanel25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 1
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel25.TabIndex = 9
        '
        'btnH8
        '
        Me.btnH8.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH8.ForeColor = System.Drawing.Color.White
        Me.btnH8.Location = New System.Drawing.Point(0, 0)
        Me.btnH8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH8.Name = "btnH8"
        Me.btnH8.Size = New System.Drawing.Size(32, 30)
        Me.btnH8.TabIndex = 3
        Me.btnH8.Tag = "8"
        Me.btnH8.Text = "8"
        Me.btnH8.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH8, "8")
        '
        'lblH8
        '
        Me.lblH8.AutoSize = True
        Me.lblH8.BackColor = System.Drawing.Color.White
        Me.lblH8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH8.Location = New System.Drawing.Point(35, 0)
        Me.lblH8.Name = "lblH8"
        Me.lblH8.Size = New System.Drawing.Size(154, 30)
        Me.lblH8.TabIndex = 3
        Me.lblH8.Tag = "8"
        Me.lblH8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH8
        '
        Me.cboPosH8.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH8.ForeColor = System.Drawing.Color.White
        Me.cboPosH8.FormattingEnabled = True
        Me.cboPosH8.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH8.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH8.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH8.Name = "cboPosH8"
        Me.cboPosH8.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH8.TabIndex = 3
        Me.cboPosH8.Tag = "8"
        '
        'lblRatH8
        '
        Me.lblRatH8.AutoSize = True
        Me.lblRatH8.BackColor = System.Drawing.Color.White
        Me.lblRatH8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH8.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH8.Name = "lblRatH8"
        Me.lblRatH8.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH8.TabIndex = 3
        Me.lblRatH8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 4
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.btnH9, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.lblH9, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.cboPosH9, 2, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.lblRatH9, 3, 0)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(661, 376)
        Me.TableLayoutPanel26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 1
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel26.TabIndex = 10
        '
        'btnH9
        '
        Me.btnH9.BackColor = System.Drawing.Color.DarkGreen
        Me.btnH9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnH9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnH9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnH9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnH9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnH9.ForeColor = System.Drawing.Color.White
        Me.btnH9.Location = New System.Drawing.Point(0, 0)
        Me.btnH9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnH9.Name = "btnH9"
        Me.btnH9.Size = New System.Drawing.Size(32, 30)
        Me.btnH9.TabIndex = 3
        Me.btnH9.Tag = "9"
        Me.btnH9.Text = "9"
        Me.btnH9.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnH9, "9")
        '
        'lblH9
        '
        Me.lblH9.AutoSize = True
        Me.lblH9.BackColor = System.Drawing.Color.White
        Me.lblH9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblH9.Location = New System.Drawing.Point(35, 0)
        Me.lblH9.Name = "lblH9"
        Me.lblH9.Size = New System.Drawing.Size(154, 30)
        Me.lblH9.TabIndex = 3
        Me.lblH9.Tag = "9"
        Me.lblH9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH9
        '
        Me.cboPosH9.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosH9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosH9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosH9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosH9.ForeColor = System.Drawing.Color.White
        Me.cboPosH9.FormattingEnabled = True
        Me.cboPosH9.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosH9.Location = New System.Drawing.Point(192, 0)
        Me.cboPosH9.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosH9.Name = "cboPosH9"
        Me.cboPosH9.Size = New System.Drawing.Size(48, 33)
        Me.cboPosH9.TabIndex = 3
        Me.cboPosH9.Tag = "9"
        '
        'lblRatH9
        '
        Me.lblRatH9.AutoSize = True
        Me.lblRatH9.BackColor = System.Drawing.Color.White
        Me.lblRatH9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatH9.Location = New System.Drawing.Point(243, 0)
        Me.lblRatH9.Name = "lblRatH9"
        Me.lblRatH9.Size = New System.Drawing.Size(75, 30)
        Me.lblRatH9.TabIndex = 3
        Me.lblRatH9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 4
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.btnHP, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.lblHP, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.lblRatHP, 3, 0)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(661, 444)
        Me.TableLayoutPanel29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 1
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel29.TabIndex = 11
        '
        'btnHP
        '
        Me.btnHP.BackColor = System.Drawing.Color.DarkGreen
        Me.btnHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHP.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnHP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnHP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHP.ForeColor = System.Drawing.Color.White
        Me.btnHP.Location = New System.Drawing.Point(0, 0)
        Me.btnHP.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHP.Name = "btnHP"
        Me.btnHP.Size = New System.Drawing.Size(32, 30)
        Me.btnHP.TabIndex = 3
        Me.btnHP.Tag = "P"
        Me.btnHP.Text = "p"
        Me.btnHP.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnHP, "P")
        '
        'lblHP
        '
        Me.lblHP.AutoSize = True
        Me.lblHP.BackColor = System.Drawing.Color.White
        Me.lblHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHP.Location = New System.Drawing.Point(35, 0)
        Me.lblHP.Name = "lblHP"
        Me.lblHP.Size = New System.Drawing.Size(154, 30)
        Me.lblHP.TabIndex = 3
        Me.lblHP.Tag = "10"
        Me.lblHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatHP
        '
        Me.lblRatHP.AutoSize = True
        Me.lblRatHP.BackColor = System.Drawing.Color.White
        Me.lblRatHP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatHP.Location = New System.Drawing.Point(243, 0)
        Me.lblRatHP.Name = "lblRatHP"
        Me.lblRatHP.Size = New System.Drawing.Size(75, 30)
        Me.lblRatHP.TabIndex = 3
        Me.lblRatHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHUseDH
        '
        Me.chkHUseDH.AutoSize = True
        Me.chkHUseDH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkHUseDH.Location = New System.Drawing.Point(661, 410)
        Me.chkHUseDH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkHUseDH.Name = "chkHUseDH"
        Me.chkHUseDH.Size = New System.Drawing.Size(321, 30)
        Me.chkHUseDH.TabIndex = 12
        Me.chkHUseDH.Text = "Use DH"
        Me.chkHUseDH.UseVisualStyleBackColor = True
        '
        'lblHome
        '
        Me.lblHome.AutoSize = True
        Me.lblHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHome.Location = New System.Drawing.Point(5, 0)
        Me.lblHome.Name = "lblHome"
        Me.lblHome.Size = New System.Drawing.Size(324, 34)
        Me.lblHome.TabIndex = 0
        Me.lblHome.Text = "Home"
        Me.lblHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.ColumnCount = 2
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.btnDisplayPlayerH, 0, 0)
        Me.TableLayoutPanel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(332, 478)
        Me.TableLayoutPanel30.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 1
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel30.TabIndex = 14
        '
        'btnDisplayPlayerH
        '
        Me.btnDisplayPlayerH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayPlayerH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDisplayPlayerH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisplayPlayerH.Location = New System.Drawing.Point(3, 2)
        Me.btnDisplayPlayerH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDisplayPlayerH.Name = "btnDisplayPlayerH"
        Me.btnDisplayPlayerH.Size = New System.Drawing.Size(154, 26)
        Me.btnDisplayPlayerH.TabIndex = 0
        Me.btnDisplayPlayerH.Text = "Display Player"
        Me.btnDisplayPlayerH.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnDisplayPlayerH, "Display the selected home player")
        '
        'txtHLineupName
        '
        Me.txtHLineupName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHLineupName.Location = New System.Drawing.Point(661, 70)
        Me.txtHLineupName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHLineupName.Name = "txtHLineupName"
        Me.txtHLineupName.Size = New System.Drawing.Size(321, 30)
        Me.txtHLineupName.TabIndex = 2
        '
        'cboPresetH
        '
        Me.cboPresetH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPresetH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPresetH.FormattingEnabled = True
        Me.cboPresetH.Location = New System.Drawing.Point(661, 36)
        Me.cboPresetH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPresetH.Name = "cboPresetH"
        Me.cboPresetH.Size = New System.Drawing.Size(321, 33)
        Me.cboPresetH.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cboPresetH, "Preset lineups")
        '
        'txtMedicalH
        '
        Me.txtMedicalH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMedicalH.Location = New System.Drawing.Point(5, 478)
        Me.txtMedicalH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMedicalH.Multiline = True
        Me.txtMedicalH.Name = "txtMedicalH"
        Me.TableLayoutPanel17.SetRowSpan(Me.txtMedicalH, 2)
        Me.txtMedicalH.ReadOnly = True
        Me.txtMedicalH.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMedicalH.Size = New System.Drawing.Size(321, 64)
        Me.txtMedicalH.TabIndex = 15
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.ColumnCount = 5
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel33.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Label14, 1, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Label15, 2, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Label16, 3, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.Label17, 4, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.lblHCountPitchers, 0, 1)
        Me.TableLayoutPanel33.Controls.Add(Me.lblHCountCatchers, 1, 1)
        Me.TableLayoutPanel33.Controls.Add(Me.lblHCountIF, 2, 1)
        Me.TableLayoutPanel33.Controls.Add(Me.lblHCountOF, 3, 1)
        Me.TableLayoutPanel33.Controls.Add(Me.lblHCountTotal, 4, 1)
        Me.TableLayoutPanel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(332, 512)
        Me.TableLayoutPanel33.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.RowCount = 2
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel33.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "P"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Location = New System.Drawing.Point(67, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 15)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "C"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Location = New System.Drawing.Point(131, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 15)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "IF"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Location = New System.Drawing.Point(195, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 15)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "OF"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label17.Location = New System.Drawing.Point(259, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 15)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Total"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHCountPitchers
        '
        Me.lblHCountPitchers.AutoSize = True
        Me.lblHCountPitchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHCountPitchers.Location = New System.Drawing.Point(3, 15)
        Me.lblHCountPitchers.Name = "lblHCountPitchers"
        Me.lblHCountPitchers.Size = New System.Drawing.Size(58, 15)
        Me.lblHCountPitchers.TabIndex = 5
        Me.lblHCountPitchers.Text = "0"
        Me.lblHCountPitchers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHCountCatchers
        '
        Me.lblHCountCatchers.AutoSize = True
        Me.lblHCountCatchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHCountCatchers.Location = New System.Drawing.Point(67, 15)
        Me.lblHCountCatchers.Name = "lblHCountCatchers"
        Me.lblHCountCatchers.Size = New System.Drawing.Size(58, 15)
        Me.lblHCountCatchers.TabIndex = 6
        Me.lblHCountCatchers.Text = "0"
        Me.lblHCountCatchers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHCountIF
        '
        Me.lblHCountIF.AutoSize = True
        Me.lblHCountIF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHCountIF.Location = New System.Drawing.Point(131, 15)
        Me.lblHCountIF.Name = "lblHCountIF"
        Me.lblHCountIF.Size = New System.Drawing.Size(58, 15)
        Me.lblHCountIF.TabIndex = 7
        Me.lblHCountIF.Text = "0"
        Me.lblHCountIF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHCountOF
        '
        Me.lblHCountOF.AutoSize = True
        Me.lblHCountOF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHCountOF.Location = New System.Drawing.Point(195, 15)
        Me.lblHCountOF.Name = "lblHCountOF"
        Me.lblHCountOF.Size = New System.Drawing.Size(58, 15)
        Me.lblHCountOF.TabIndex = 8
        Me.lblHCountOF.Text = "0"
        Me.lblHCountOF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHCountTotal
        '
        Me.lblHCountTotal.AutoSize = True
        Me.lblHCountTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHCountTotal.Location = New System.Drawing.Point(259, 15)
        Me.lblHCountTotal.Name = "lblHCountTotal"
        Me.lblHCountTotal.Size = New System.Drawing.Size(58, 15)
        Me.lblHCountTotal.TabIndex = 9
        Me.lblHCountTotal.Text = "0"
        Me.lblHCountTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstViewHome
        '
        Me.TableLayoutPanel17.SetColumnSpan(Me.lstViewHome, 2)
        Me.lstViewHome.CheckBoxes = True
        Me.lstViewHome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstViewHome.Location = New System.Drawing.Point(5, 37)
        Me.lstViewHome.MultiSelect = False
        Me.lstViewHome.Name = "lstViewHome"
        Me.TableLayoutPanel17.SetRowSpan(Me.lstViewHome, 13)
        Me.lstViewHome.ShowItemToolTips = True
        Me.lstViewHome.Size = New System.Drawing.Size(648, 436)
        Me.lstViewHome.TabIndex = 182
        Me.lstViewHome.UseCompatibleStateImageBehavior = False
        Me.lstViewHome.View = System.Windows.Forms.View.List
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.ColumnCount = 3
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel31.Controls.Add(Me.TextBox2, 0, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.TextBox3, 1, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.TextBox4, 2, 0)
        Me.TableLayoutPanel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(661, 478)
        Me.TableLayoutPanel31.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 1
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(321, 30)
        Me.TableLayoutPanel31.TabIndex = 17
        '
        'TextBox2
        '
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.Location = New System.Drawing.Point(3, 2)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(101, 26)
        Me.TextBox2.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox3.Location = New System.Drawing.Point(110, 2)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(101, 26)
        Me.TextBox3.TabIndex = 1
        '
        'TextBox4
        '
        Me.TextBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox4.Location = New System.Drawing.Point(217, 2)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(101, 26)
        Me.TextBox4.TabIndex = 2
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel40)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(987, 544)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "Rotation"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel40
        '
        Me.TableLayoutPanel40.ColumnCount = 2
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel40.Controls.Add(Me.WebBrowserV, 0, 0)
        Me.TableLayoutPanel40.Controls.Add(Me.WebBrowserH, 1, 0)
        Me.TableLayoutPanel40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel40.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel40.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel40.Name = "TableLayoutPanel40"
        Me.TableLayoutPanel40.RowCount = 1
        Me.TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel40.Size = New System.Drawing.Size(987, 544)
        Me.TableLayoutPanel40.TabIndex = 0
        '
        'WebBrowserV
        '
        Me.WebBrowserV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserV.Location = New System.Drawing.Point(3, 2)
        Me.WebBrowserV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WebBrowserV.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserV.Name = "WebBrowserV"
        Me.WebBrowserV.Size = New System.Drawing.Size(487, 540)
        Me.WebBrowserV.TabIndex = 0
        '
        'WebBrowserH
        '
        Me.WebBrowserH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserH.Location = New System.Drawing.Point(496, 2)
        Me.WebBrowserH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WebBrowserH.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserH.Name = "WebBrowserH"
        Me.WebBrowserH.Size = New System.Drawing.Size(487, 540)
        Me.WebBrowserH.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(987, 544)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Team Preferences"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblHomeTeam, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel36, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.numRosterSize, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.numInnings, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.numInningsDoubleHeader, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label30, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUseDH, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUseExtraInningsRunnerOn2nd, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUse3BatterMinimum, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 6)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 2)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(981, 540)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblHomeTeam
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblHomeTeam, 5)
        Me.lblHomeTeam.AutoSize = True
        Me.lblHomeTeam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHomeTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHomeTeam.Location = New System.Drawing.Point(3, 0)
        Me.lblHomeTeam.Name = "lblHomeTeam"
        Me.lblHomeTeam.Size = New System.Drawing.Size(808, 54)
        Me.lblHomeTeam.TabIndex = 0
        Me.lblHomeTeam.Text = ""
        Me.lblHomeTeam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.ColumnCount = 3
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel36.Controls.Add(Me.btnSave, 2, 0)
        Me.TableLayoutPanel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(818, 2)
        Me.TableLayoutPanel36.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 2
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(160, 50)
        Me.TableLayoutPanel36.TabIndex = 1
        '
        'numRosterSize
        '
        Me.numRosterSize.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numRosterSize.Location = New System.Drawing.Point(3, 164)
        Me.numRosterSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numRosterSize.Name = "numRosterSize"
        Me.numRosterSize.Size = New System.Drawing.Size(157, 30)
        Me.numRosterSize.TabIndex = 3
        Me.numRosterSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(166, 162)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(157, 54)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Roster Size"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numInningsDoubleHeader
        '
        Me.numInningsDoubleHeader.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numInningsDoubleHeader.Location = New System.Drawing.Point(3, 272)
        Me.numInningsDoubleHeader.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numInningsDoubleHeader.Name = "numInningsDoubleHeader"
        Me.numInningsDoubleHeader.Size = New System.Drawing.Size(157, 30)
        Me.numInningsDoubleHeader.TabIndex = 5
        Me.numInningsDoubleHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label30, 2)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(166, 270)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(320, 54)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Double-Header Innings"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseDH
        '
        Me.chkUseDH.AutoSize = True
        Me.chkUseDH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseDH.Location = New System.Drawing.Point(492, 164)
        Me.chkUseDH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseDH.Name = "chkUseDH"
        Me.chkUseDH.Size = New System.Drawing.Size(157, 50)
        Me.chkUseDH.TabIndex = 7
        Me.chkUseDH.Text = "Use DH?"
        Me.chkUseDH.UseVisualStyleBackColor = True
        '
        'chkUseExtraInningsRunnerOn2nd
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkUseExtraInningsRunnerOn2nd, 3)
        Me.chkUseExtraInningsRunnerOn2nd.AutoSize = True
        Me.chkUseExtraInningsRunnerOn2nd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseExtraInningsRunnerOn2nd.Location = New System.Drawing.Point(492, 218)
        Me.chkUseExtraInningsRunnerOn2nd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseExtraInningsRunnerOn2nd.Name = "chkUseExtraInningsRunnerOn2nd"
        Me.chkUseExtraInningsRunnerOn2nd.Size = New System.Drawing.Size(486, 50)
        Me.chkUseExtraInningsRunnerOn2nd.TabIndex = 8
        Me.chkUseExtraInningsRunnerOn2nd.Text = "Extra Innings Start with Runner on 2nd"
        Me.chkUseExtraInningsRunnerOn2nd.UseVisualStyleBackColor = True
        '
        'chkUse3BatterMinimum
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkUse3BatterMinimum, 3)
        Me.chkUse3BatterMinimum.AutoSize = True
        Me.chkUse3BatterMinimum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUse3BatterMinimum.Location = New System.Drawing.Point(492, 272)
        Me.chkUse3BatterMinimum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUse3BatterMinimum.Name = "chkUse3BatterMinimum"
        Me.chkUse3BatterMinimum.Size = New System.Drawing.Size(486, 50)
        Me.chkUse3BatterMinimum.TabIndex = 9
        Me.chkUse3BatterMinimum.Text = "Pitchers Must Face Min 3 Batters"
        Me.chkUse3BatterMinimum.UseVisualStyleBackColor = True
        Me.ToolTip1.SetToolTip(Me.chkUse3BatterMinimum, "Pitchers must face a minimum of 3 batters or pitch to the end of the half-inning")
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel38)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(987, 544)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Settings"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.ColumnCount = 3
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel38.Controls.Add(Me.chkCompileImmediately, 0, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDeleteAfterCompile, 0, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel45, 0, 2)
        Me.TableLayoutPanel38.Controls.Add(Me.chkManualDiceRoll, 0, 3)
        Me.TableLayoutPanel38.Controls.Add(Me.chkInjuries, 0, 4)
        Me.TableLayoutPanel38.Controls.Add(Me.chkBallStrike, 0, 5)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseScheduleLineups, 0, 6)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseAsPlayedSchedule, 0, 7)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDeadBallEra, 1, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel51, 1, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDisplayResultOnWinner, 1, 2)
        Me.TableLayoutPanel38.Controls.Add(Me.chkAutPlace, 1, 3)
        Me.TableLayoutPanel38.Controls.Add(Me.chkHold, 1, 4)
        Me.TableLayoutPanel38.Controls.Add(Me.chkFirstNames, 1, 5)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDisplayFielder, 1, 6)
        Me.TableLayoutPanel38.Controls.Add(Me.chkDisplayPitcher, 1, 7)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel41, 1, 8)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel39, 2, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUseWeatherOuts, 2, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.chkUsePitcherOverageRules, 2, 2)
        Me.TableLayoutPanel38.Controls.Add(Me.TableLayoutPanel53, 2, 3)
        Me.TableLayoutPanel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel38.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.RowCount = 9
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(987, 544)
        Me.TableLayoutPanel38.TabIndex = 0
        '
        'TableLayoutPanel39
        '
        Me.TableLayoutPanel39.ColumnCount = 2
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel39.Controls.Add(Me.btnSaveSettings, 1, 0)
        Me.TableLayoutPanel39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel39.Location = New System.Drawing.Point(661, 2)
        Me.TableLayoutPanel39.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel39.Name = "TableLayoutPanel39"
        Me.TableLayoutPanel39.RowCount = 1
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.Size = New System.Drawing.Size(323, 56)
        Me.TableLayoutPanel39.TabIndex = 0
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSaveSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveSettings.Location = New System.Drawing.Point(164, 2)
        Me.btnSaveSettings.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(156, 52)
        Me.btnSaveSettings.TabIndex = 0
        Me.btnSaveSettings.Text = "Save Settings"
        Me.btnSaveSettings.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnSaveSettings, "Save Program Settings")
        '
        'chkCompileImmediately
        '
        Me.chkCompileImmediately.AutoSize = True
        Me.chkCompileImmediately.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCompileImmediately.Location = New System.Drawing.Point(3, 2)
        Me.chkCompileImmediately.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkCompileImmediately.Name = "chkCompileImmediately"
        Me.chkCompileImmediately.Size = New System.Drawing.Size(323, 56)
        Me.chkCompileImmediately.TabIndex = 1
        Me.chkCompileImmediately.Text = "Compile Stats Immediately"
        Me.chkCompileImmediately.UseVisualStyleBackColor = True
        '
        'chkDeleteAfterCompile
        '
        Me.chkDeleteAfterCompile.AutoSize = True
        Me.chkDeleteAfterCompile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDeleteAfterCompile.Location = New System.Drawing.Point(3, 62)
        Me.chkDeleteAfterCompile.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkDeleteAfterCompile.Name = "chkDeleteAfterCompile"
        Me.chkDeleteAfterCompile.Size = New System.Drawing.Size(323, 56)
        Me.chkDeleteAfterCompile.TabIndex = 2
        Me.chkDeleteAfterCompile.Text = "Delete Box Scores After Compiling"
        Me.chkDeleteAfterCompile.UseVisualStyleBackColor = True
        '
        'chkManualDiceRoll
        '
        Me.chkManualDiceRoll.AutoSize = True
        Me.chkManualDiceRoll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkManualDiceRoll.Location = New System.Drawing.Point(3, 122)
        Me.chkManualDiceRoll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkManualDiceRoll.Name = "chkManualDiceRoll"
        Me.chkManualDiceRoll.Size = New System.Drawing.Size(323, 56)
        Me.chkManualDiceRoll.TabIndex = 3
        Me.chkManualDiceRoll.Text = "Manual Dice Roll"
        Me.chkManualDiceRoll.UseVisualStyleBackColor = True
        '
        'chkInjuries
        '
        Me.chkInjuries.AutoSize = True
        Me.chkInjuries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkInjuries.Location = New System.Drawing.Point(3, 182)
        Me.chkInjuries.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkInjuries.Name = "chkInjuries"
        Me.chkInjuries.Size = New System.Drawing.Size(323, 56)
        Me.chkInjuries.TabIndex = 4
        Me.chkInjuries.Text = "Use Injuries"
        Me.chkInjuries.UseVisualStyleBackColor = True
        '
        'chkBallStrike
        '
        Me.chkBallStrike.AutoSize = True
        Me.chkBallStrike.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBallStrike.Location = New System.Drawing.Point(3, 242)
        Me.chkBallStrike.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkBallStrike.Name = "chkBallStrike"
        Me.chkBallStrike.Size = New System.Drawing.Size(323, 56)
        Me.chkBallStrike.TabIndex = 5
        Me.chkBallStrike.Text = "Use Ball/Strike Influence"
        Me.chkBallStrike.UseVisualStyleBackColor = True
        '
        'chkUseScheduleLineups
        '
        Me.chkUseScheduleLineups.AutoSize = True
        Me.chkUseScheduleLineups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseScheduleLineups.Location = New System.Drawing.Point(3, 302)
        Me.chkUseScheduleLineups.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseScheduleLineups.Name = "chkUseScheduleLineups"
        Me.chkUseScheduleLineups.Size = New System.Drawing.Size(323, 56)
        Me.chkUseScheduleLineups.TabIndex = 6
        Me.chkUseScheduleLineups.Text = "Use Schedule Lineups"
        Me.chkUseScheduleLineups.UseVisualStyleBackColor = True
        '
        'chkUseAsPlayedSchedule
        '
        Me.chkUseAsPlayedSchedule.AutoSize = True
        Me.chkUseAsPlayedSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseAsPlayedSchedule.Location = New System.Drawing.Point(3, 362)
        Me.chkUseAsPlayedSchedule.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseAsPlayedSchedule.Name = "chkUseAsPlayedSchedule"
        Me.chkUseAsPlayedSchedule.Size = New System.Drawing.Size(323, 56)
        Me.chkUseAsPlayedSchedule.TabIndex = 7
        Me.chkUseAsPlayedSchedule.Text = "Use As-Played Schedule"
        Me.chkUseAsPlayedSchedule.UseVisualStyleBackColor = True
        '
        'chkDeadBallEra
        '
        Me.chkDeadBallEra.AutoSize = True
        Me.chkDeadBallEra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDeadBallEra.Location = New System.Drawing.Point(3, 422)
        Me.chkDeadBallEra.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkDeadBallEra.Name = "chkDeadBallEra"
        Me.chkDeadBallEra.Size = New System.Drawing.Size(323, 56)
        Me.chkDeadBallEra.TabIndex = 8
        Me.chkDeadBallEra.Text = "Dead Ball Era"
        Me.chkDeadBallEra.UseVisualStyleBackColor = True
        '
        'chkDisplayResultOnWinner
        '
        Me.chkDisplayResultOnWinner.AutoSize = True
        Me.chkDisplayResultOnWinner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplayResultOnWinner.Location = New System.Drawing.Point(3, 482)
        Me.chkDisplayResultOnWinner.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkDisplayResultOnWinner.Name = "chkDisplayResultOnWinner"
        Me.chkDisplayResultOnWinner.Size = New System.Drawing.Size(323, 56)
        Me.chkDisplayResultOnWinner.TabIndex = 9
        Me.chkDisplayResultOnWinner.Text = "Display Result on Winning Card"
        Me.chkDisplayResultOnWinner.UseVisualStyleBackColor = True
        '
        'chkAutPlace
        '
        Me.chkAutPlace.AutoSize = True
        Me.chkAutPlace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAutPlace.Location = New System.Drawing.Point(3, 2)
        Me.chkAutPlace.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAutPlace.Name = "chkAutPlace"
        Me.chkAutPlace.Size = New System.Drawing.Size(323, 56)
        Me.chkAutPlace.TabIndex = 10
        Me.chkAutPlace.Text = "Auto Place Fielders"
        Me.chkAutPlace.UseVisualStyleBackColor = True
        '
        'chkHold
        '
        Me.chkHold.AutoSize = True
        Me.chkHold.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkHold.Location = New System.Drawing.Point(3, 62)
        Me.chkHold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkHold.Name = "chkHold"
        Me.chkHold.Size = New System.Drawing.Size(323, 56)
        Me.chkHold.TabIndex = 11
        Me.chkHold.Text = "Auto Hold Runners"
        Me.chkHold.UseVisualStyleBackColor = True
        '
        'chkFirstNames
        '
        Me.chkFirstNames.AutoSize = True
        Me.chkFirstNames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFirstNames.Location = New System.Drawing.Point(3, 122)
        Me.chkFirstNames.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkFirstNames.Name = "chkFirstNames"
        Me.chkFirstNames.Size = New System.Drawing.Size(323, 56)
        Me.chkFirstNames.TabIndex = 12
        Me.chkFirstNames.Text = "Display First Names"
        Me.chkFirstNames.UseVisualStyleBackColor = True
        '
        'chkDisplayFielder
        '
        Me.chkDisplayFielder.AutoSize = True
        Me.chkDisplayFielder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplayFielder.Location = New System.Drawing.Point(3, 182)
        Me.chkDisplayFielder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkDisplayFielder.Name = "chkDisplayFielder"
        Me.chkDisplayFielder.Size = New System.Drawing.Size(323, 56)
        Me.chkDisplayFielder.TabIndex = 13
        Me.chkDisplayFielder.Text = "Display Fielder"
        Me.chkDisplayFielder.UseVisualStyleBackColor = True
        '
        'chkDisplayPitcher
        '
        Me.chkDisplayPitcher.AutoSize = True
        Me.chkDisplayPitcher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDisplayPitcher.Location = New System.Drawing.Point(3, 242)
        Me.chkDisplayPitcher.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkDisplayPitcher.Name = "chkDisplayPitcher"
        Me.chkDisplayPitcher.Size = New System.Drawing.Size(323, 56)
        Me.chkDisplayPitcher.TabIndex = 14
        Me.chkDisplayPitcher.Text = "Display Pitcher"
        Me.chkDisplayPitcher.UseVisualStyleBackColor = True
        '
        'chkUseWeatherOuts
        '
        Me.chkUseWeatherOuts.AutoSize = True
        Me.chkUseWeatherOuts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseWeatherOuts.Location = New System.Drawing.Point(3, 302)
        Me.chkUseWeatherOuts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseWeatherOuts.Name = "chkUseWeatherOuts"
        Me.chkUseWeatherOuts.Size = New System.Drawing.Size(323, 56)
        Me.chkUseWeatherOuts.TabIndex = 15
        Me.chkUseWeatherOuts.Text = "Use Weather Outs"
        Me.chkUseWeatherOuts.UseVisualStyleBackColor = True
        '
        'chkUsePitcherOverageRules
        '
        Me.chkUsePitcherOverageRules.AutoSize = True
        Me.chkUsePitcherOverageRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUsePitcherOverageRules.Location = New System.Drawing.Point(3, 362)
        Me.chkUsePitcherOverageRules.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUsePitcherOverageRules.Name = "chkUsePitcherOverageRules"
        Me.chkUsePitcherOverageRules.Size = New System.Drawing.Size(323, 56)
        Me.chkUsePitcherOverageRules.TabIndex = 16
        Me.chkUsePitcherOverageRules.Text = "Use Pitcher Overusage Rules"
        Me.chkUsePitcherOverageRules.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel45
        '
        Me.TableLayoutPanel45.ColumnCount = 2
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel45.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel45.Controls.Add(Me.numFbBrkBonus, 0, 0)
        Me.TableLayoutPanel45.Controls.Add(Me.Label19, 1, 0)
        Me.TableLayoutPanel45.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel45.Location = New System.Drawing.Point(3, 122)
        Me.TableLayoutPanel45.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel45.Name = "TableLayoutPanel45"
        Me.TableLayoutPanel45.RowCount = 1
        Me.TableLayoutPanel45.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel45.Size = New System.Drawing.Size(323, 56)
        Me.TableLayoutPanel45.TabIndex = 20
        '
        'numFbBrkBonus
        '
        Me.numFbBrkBonus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numFbBrkBonus.Location = New System.Drawing.Point(3, 2)
        Me.numFbBrkBonus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numFbBrkBonus.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numFbBrkBonus.Name = "numFbBrkBonus"
        Me.numFbBrkBonus.Size = New System.Drawing.Size(90, 30)
        Me.numFbBrkBonus.TabIndex = 0
        Me.numFbBrkBonus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label19.Location = New System.Drawing.Point(99, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(221, 56)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Fastball/Breaking Ball Bonus"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel51
        '
        Me.TableLayoutPanel51.ColumnCount = 2
        Me.TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel51.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel51.Controls.Add(Me.numDeadBallEraRun, 0, 0)
        Me.TableLayoutPanel51.Controls.Add(Me.Label22, 1, 0)
        Me.TableLayoutPanel51.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel51.Location = New System.Drawing.Point(332, 62)
        Me.TableLayoutPanel51.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel51.Name = "TableLayoutPanel51"
        Me.TableLayoutPanel51.RowCount = 1
        Me.TableLayoutPanel51.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel51.Size = New System.Drawing.Size(323, 56)
        Me.TableLayoutPanel51.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Location = New System.Drawing.Point(99, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(221, 56)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Dead Ball Era Runs"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numDeadBallEraRun
        '
        Me.numDeadBallEraRun.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numDeadBallEraRun.Location = New System.Drawing.Point(3, 2)
        Me.numDeadBallEraRun.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numDeadBallEraRun.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numDeadBallEraRun.Name = "numDeadBallEraRun"
        Me.numDeadBallEraRun.Size = New System.Drawing.Size(90, 30)
        Me.numDeadBallEraRun.TabIndex = 0
        Me.numDeadBallEraRun.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel41
        '
        Me.TableLayoutPanel41.ColumnCount = 2
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel41.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel41.Controls.Add(Me.rdoPitcherCenter, 0, 0)
        Me.TableLayoutPanel41.Controls.Add(Me.rdoPitcherRight, 1, 0)
        Me.TableLayoutPanel41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel41.Location = New System.Drawing.Point(332, 482)
        Me.TableLayoutPanel41.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel41.Name = "TableLayoutPanel41"
        Me.TableLayoutPanel41.RowCount = 1
        Me.TableLayoutPanel41.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel41.Size = New System.Drawing.Size(323, 56)
        Me.TableLayoutPanel41.TabIndex = 22
        '
        'rdoPitcherCenter
        '
        Me.rdoPitcherCenter.AutoSize = True
        Me.rdoPitcherCenter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitcherCenter.Location = New System.Drawing.Point(3, 2)
        Me.rdoPitcherCenter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoPitcherCenter.Name = "rdoPitcherCenter"
        Me.rdoPitcherCenter.Size = New System.Drawing.Size(155, 52)
        Me.rdoPitcherCenter.TabIndex = 0
        Me.rdoPitcherCenter.Text = "Pitcher Center"
        Me.rdoPitcherCenter.UseVisualStyleBackColor = True
        '
        'rdoPitcherRight
        '
        Me.rdoPitcherRight.AutoSize = True
        Me.rdoPitcherRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPitcherRight.Location = New System.Drawing.Point(164, 2)
        Me.rdoPitcherRight.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoPitcherRight.Name = "rdoPitcherRight"
        Me.rdoPitcherRight.Size = New System.Drawing.Size(156, 52)
        Me.rdoPitcherRight.TabIndex = 1
        Me.rdoPitcherRight.Text = "Pitcher Right"
        Me.rdoPitcherRight.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel53
        '
        Me.TableLayoutPanel53.ColumnCount = 2
        Me.TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel53.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel53.Controls.Add(Me.numOverusage, 0, 0)
        Me.TableLayoutPanel53.Controls.Add(Me.Label29, 1, 0)
        Me.TableLayoutPanel53.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel53.Location = New System.Drawing.Point(661, 182)
        Me.TableLayoutPanel53.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel53.Name = "TableLayoutPanel53"
        Me.TableLayoutPanel53.RowCount = 1
        Me.TableLayoutPanel53.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel53.Size = New System.Drawing.Size(323, 56)
        Me.TableLayoutPanel53.TabIndex = 23
        '
        'numOverusage
        '
        Me.numOverusage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numOverusage.Location = New System.Drawing.Point(3, 2)
        Me.numOverusage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numOverusage.Name = "numOverusage"
        Me.numOverusage.Size = New System.Drawing.Size(90, 30)
        Me.numOverusage.TabIndex = 0
        Me.numOverusage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label29.Location = New System.Drawing.Point(99, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(221, 56)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Overusage Threshold"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel46)
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(987, 544)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Play-by-Play"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel46
        '
        Me.TableLayoutPanel46.ColumnCount = 2
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel46.Controls.Add(Me.Label41, 0, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.TableLayoutPanel47, 0, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.Label20, 0, 3)
        Me.TableLayoutPanel46.Controls.Add(Me.TableLayoutPanel49, 0, 4)
        Me.TableLayoutPanel46.Controls.Add(Me.Label21, 0, 5)
        Me.TableLayoutPanel46.Controls.Add(Me.TableLayoutPanel50, 0, 6)
        Me.TableLayoutPanel46.Controls.Add(Me.TableLayoutPanel48, 1, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.chkUseAutoPlayGraphics, 1, 1)
        Me.TableLayoutPanel46.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel46.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel46.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel46.Name = "TableLayoutPanel46"
        Me.TableLayoutPanel46.RowCount = 7
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel46.Size = New System.Drawing.Size(987, 544)
        Me.TableLayoutPanel46.TabIndex = 0
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(3, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(487, 77)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Play-by-Play Delay"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel47
        '
        Me.TableLayoutPanel47.ColumnCount = 2
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel47.Controls.Add(Me.numPBPDelayNormal, 0, 0)
        Me.TableLayoutPanel47.Controls.Add(Me.Label44, 1, 0)
        Me.TableLayoutPanel47.Controls.Add(Me.numPBPDelayAutoPlay, 0, 1)
        Me.TableLayoutPanel47.Controls.Add(Me.Label43, 1, 1)
        Me.TableLayoutPanel47.Controls.Add(Me.numPBPDelaySchedule, 0, 2)
        Me.TableLayoutPanel47.Controls.Add(Me.Label42, 1, 2)
        Me.TableLayoutPanel47.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel47.Location = New System.Drawing.Point(3, 79)
        Me.TableLayoutPanel47.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel47.Name = "TableLayoutPanel47"
        Me.TableLayoutPanel47.RowCount = 3
        Me.TableLayoutPanel46.SetRowSpan(Me.TableLayoutPanel47, 2)
        Me.TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel47.Size = New System.Drawing.Size(487, 150)
        Me.TableLayoutPanel47.TabIndex = 1
        '
        'numPBPDelayNormal
        '
        Me.numPBPDelayNormal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPBPDelayNormal.Location = New System.Drawing.Point(3, 2)
        Me.numPBPDelayNormal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numPBPDelayNormal.Name = "numPBPDelayNormal"
        Me.numPBPDelayNormal.Size = New System.Drawing.Size(140, 30)
        Me.numPBPDelayNormal.TabIndex = 0
        Me.numPBPDelayNormal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label44.Location = New System.Drawing.Point(149, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(335, 50)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "Normal Game"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPBPDelayAutoPlay
        '
        Me.numPBPDelayAutoPlay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPBPDelayAutoPlay.Location = New System.Drawing.Point(3, 52)
        Me.numPBPDelayAutoPlay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numPBPDelayAutoPlay.Name = "numPBPDelayAutoPlay"
        Me.numPBPDelayAutoPlay.Size = New System.Drawing.Size(140, 30)
        Me.numPBPDelayAutoPlay.TabIndex = 2
        Me.numPBPDelayAutoPlay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label43.Location = New System.Drawing.Point(149, 50)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(335, 50)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Auto Play"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPBPDelaySchedule
        '
        Me.numPBPDelaySchedule.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPBPDelaySchedule.Location = New System.Drawing.Point(3, 102)
        Me.numPBPDelaySchedule.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numPBPDelaySchedule.Name = "numPBPDelaySchedule"
        Me.numPBPDelaySchedule.Size = New System.Drawing.Size(140, 30)
        Me.numPBPDelaySchedule.TabIndex = 4
        Me.numPBPDelaySchedule.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label42.Location = New System.Drawing.Point(149, 100)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(335, 50)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Run Schedule"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 231)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(487, 77)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Play-by-Play Font"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel49
        '
        Me.TableLayoutPanel49.ColumnCount = 2
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel49.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel49.Controls.Add(Me.lblFont, 0, 0)
        Me.TableLayoutPanel49.Controls.Add(Me.btnFont, 1, 0)
        Me.TableLayoutPanel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel49.Location = New System.Drawing.Point(3, 310)
        Me.TableLayoutPanel49.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel49.Name = "TableLayoutPanel49"
        Me.TableLayoutPanel49.RowCount = 1
        Me.TableLayoutPanel49.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel49.Size = New System.Drawing.Size(487, 73)
        Me.TableLayoutPanel49.TabIndex = 3
        '
        'lblFont
        '
        Me.lblFont.AutoSize = True
        Me.lblFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFont.Location = New System.Drawing.Point(3, 0)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(334, 73)
        Me.lblFont.TabIndex = 0
        Me.lblFont.Text = "Play-by-Play"
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFont
        '
        Me.btnFont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFont.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFont.Location = New System.Drawing.Point(343, 2)
        Me.btnFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(141, 69)
        Me.btnFont.TabIndex = 1
        Me.btnFont.Text = "Font..."
        Me.btnFont.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnFont, "Play-by-Play Font Size")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 385)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(487, 77)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Highlight Play-by-Play"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel50
        '
        Me.TableLayoutPanel50.ColumnCount = 2
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel50.Controls.Add(Me.rdoPBPHighlightNo, 0, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.rdoPBPHighlightYes, 1, 0)
        Me.TableLayoutPanel50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel50.Location = New System.Drawing.Point(3, 464)
        Me.TableLayoutPanel50.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel50.Name = "TableLayoutPanel50"
        Me.TableLayoutPanel50.RowCount = 1
        Me.TableLayoutPanel50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel50.Size = New System.Drawing.Size(487, 77)
        Me.TableLayoutPanel50.TabIndex = 5
        '
        'rdoPBPHighlightNo
        '
        Me.rdoPBPHighlightNo.AutoSize = True
        Me.rdoPBPHighlightNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPBPHighlightNo.Location = New System.Drawing.Point(3, 2)
        Me.rdoPBPHighlightNo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoPBPHighlightNo.Name = "rdoPBPHighlightNo"
        Me.rdoPBPHighlightNo.Size = New System.Drawing.Size(237, 73)
        Me.rdoPBPHighlightNo.TabIndex = 0
        Me.rdoPBPHighlightNo.Text = "No"
        Me.rdoPBPHighlightNo.UseVisualStyleBackColor = True
        '
        'rdoPBPHighlightYes
        '
        Me.rdoPBPHighlightYes.AutoSize = True
        Me.rdoPBPHighlightYes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoPBPHighlightYes.Location = New System.Drawing.Point(246, 2)
        Me.rdoPBPHighlightYes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoPBPHighlightYes.Name = "rdoPBPHighlightYes"
        Me.rdoPBPHighlightYes.Size = New System.Drawing.Size(238, 73)
        Me.rdoPBPHighlightYes.TabIndex = 1
        Me.rdoPBPHighlightYes.Text = "Yes"
        Me.rdoPBPHighlightYes.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel48
        '
        Me.TableLayoutPanel48.ColumnCount = 2
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel48.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel48.Controls.Add(Me.btnSaveSettings2, 1, 0)
        Me.TableLayoutPanel48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel48.Location = New System.Drawing.Point(496, 2)
        Me.TableLayoutPanel48.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel48.Name = "TableLayoutPanel48"
        Me.TableLayoutPanel48.RowCount = 1
        Me.TableLayoutPanel48.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel48.Size = New System.Drawing.Size(488, 73)
        Me.TableLayoutPanel48.TabIndex = 6
        '
        'btnSaveSettings2
        '
        Me.btnSaveSettings2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveSettings2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSaveSettings2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveSettings2.Location = New System.Drawing.Point(247, 2)
        Me.btnSaveSettings2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSaveSettings2.Name = "btnSaveSettings2"
        Me.btnSaveSettings2.Size = New System.Drawing.Size(238, 69)
        Me.btnSaveSettings2.TabIndex = 0
        Me.btnSaveSettings2.Text = "Save Settings"
        Me.btnSaveSettings2.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.btnSaveSettings2, "Save Program Settings")
        '
        'chkUseAutoPlayGraphics
        '
        Me.chkUseAutoPlayGraphics.AutoSize = True
        Me.chkUseAutoPlayGraphics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkUseAutoPlayGraphics.Location = New System.Drawing.Point(496, 79)
        Me.chkUseAutoPlayGraphics.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkUseAutoPlayGraphics.Name = "chkUseAutoPlayGraphics"
        Me.chkUseAutoPlayGraphics.Size = New System.Drawing.Size(488, 73)
        Me.chkUseAutoPlayGraphics.TabIndex = 7
        Me.chkUseAutoPlayGraphics.Text = "Use Auto Play Graphics"
        Me.chkUseAutoPlayGraphics.UseVisualStyleBackColor = True
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.ColumnCount = 3
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel27.Controls.Add(Me.txtLineupV, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.txtLineupH, 1, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.txtMessage, 2, 0)
        Me.TableLayoutPanel27.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(0, 658)
        Me.TableLayoutPanel27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 1
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(1352, 70)
        Me.TableLayoutPanel27.TabIndex = 37
        '
        'txtLineupV
        '
        Me.txtLineupV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLineupV.Location = New System.Drawing.Point(3, 2)
        Me.txtLineupV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLineupV.Multiline = True
        Me.txtLineupV.Name = "txtLineupV"
        Me.txtLineupV.ReadOnly = True
        Me.txtLineupV.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLineupV.Size = New System.Drawing.Size(444, 66)
        Me.txtLineupV.TabIndex = 0
        '
        'txtLineupH
        '
        Me.txtLineupH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLineupH.Location = New System.Drawing.Point(453, 2)
        Me.txtLineupH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLineupH.Multiline = True
        Me.txtLineupH.Name = "txtLineupH"
        Me.txtLineupH.ReadOnly = True
        Me.txtLineupH.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLineupH.Size = New System.Drawing.Size(444, 66)
        Me.txtLineupH.TabIndex = 1
        '
        'txtMessage
        '
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Location = New System.Drawing.Point(903, 2)
        Me.txtMessage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(446, 66)
        Me.txtMessage.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 320.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel35, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TabControl1, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel34, 4, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 37)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1352, 621)
        Me.TableLayoutPanel2.TabIndex = 38
        '
        'TableLayoutPanel35
        '
        Me.TableLayoutPanel35.ColumnCount = 1
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel35, 3)
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(35, 2)
        Me.TableLayoutPanel35.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.RowCount = 1
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(995, 30)
        Me.TableLayoutPanel35.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(989, 30)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Game Options"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.ColumnCount = 1
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.TableLayoutPanel42, 0, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.lblLeague, 0, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.txtInfo, 0, 2)
        Me.TableLayoutPanel34.Controls.Add(Me.DblBufferedTable2, 0, 3)
        Me.TableLayoutPanel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(1035, 36)
        Me.TableLayoutPanel34.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 4
        Me.TableLayoutPanel2.SetRowSpan(Me.TableLayoutPanel34, 4)
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 17.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(314, 583)
        Me.TableLayoutPanel34.TabIndex = 4
        '
        'TableLayoutPanel42
        '
        Me.TableLayoutPanel42.ColumnCount = 3
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel42.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel42.Controls.Add(Me.Label12, 0, 0)
        Me.TableLayoutPanel42.Controls.Add(Me.Label18, 2, 0)
        Me.TableLayoutPanel42.Controls.Add(Me.Label9, 0, 1)
        Me.TableLayoutPanel42.Controls.Add(Me.TableLayoutPanel43, 1, 1)
        Me.TableLayoutPanel42.Controls.Add(Me.btnOK, 2, 1)
        Me.TableLayoutPanel42.Controls.Add(Me.Label10, 0, 2)
        Me.TableLayoutPanel42.Controls.Add(Me.TableLayoutPanel44, 1, 2)
        Me.TableLayoutPanel42.Controls.Add(Me.Label11, 0, 3)
        Me.TableLayoutPanel42.Controls.Add(Me.TableLayoutPanel52, 0, 4)
        Me.TableLayoutPanel42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel42.Location = New System.Drawing.Point(3, 2)
        Me.TableLayoutPanel42.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel42.Name = "TableLayoutPanel42"
        Me.TableLayoutPanel42.RowCount = 8
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.5!))
        Me.TableLayoutPanel42.Size = New System.Drawing.Size(308, 229)
        Me.TableLayoutPanel42.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 28)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Manager"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label18.Location = New System.Drawing.Point(205, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 28)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Play Ball"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Location = New System.Drawing.Point(3, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 28)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Visitor"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Location = New System.Drawing.Point(3, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 28)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Home"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.TableLayoutPanel42.SetColumnSpan(Me.Label11, 3)
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 28)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Game Type"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel43
        '
        Me.TableLayoutPanel43.ColumnCount = 2
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel43.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel43.Controls.Add(Me.rdoVCoachAI, 0, 0)
        Me.TableLayoutPanel43.Controls.Add(Me.rdoVCoachHum, 1, 0)
        Me.TableLayoutPanel43.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel43.Location = New System.Drawing.Point(102, 28)
        Me.TableLayoutPanel43.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel43.Name = "TableLayoutPanel43"
        Me.TableLayoutPanel43.RowCount = 1
        Me.TableLayoutPanel43.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel43.Size = New System.Drawing.Size(102, 28)
        Me.TableLayoutPanel43.TabIndex = 5
        '
        'rdoVCoachAI
        '
        Me.rdoVCoachAI.AutoSize = True
        Me.rdoVCoachAI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoVCoachAI.Location = New System.Drawing.Point(3, 2)
        Me.rdoVCoachAI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoVCoachAI.Name = "rdoVCoachAI"
        Me.rdoVCoachAI.Size = New System.Drawing.Size(45, 24)
        Me.rdoVCoachAI.TabIndex = 0
        Me.rdoVCoachAI.Text = "AI"
        Me.rdoVCoachAI.UseVisualStyleBackColor = True
        '
        'rdoVCoachHum
        '
        Me.rdoVCoachHum.AutoSize = True
        Me.rdoVCoachHum.Checked = True
        Me.rdoVCoachHum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoVCoachHum.Location = New System.Drawing.Point(54, 2)
        Me.rdoVCoachHum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoVCoachHum.Name = "rdoVCoachHum"
        Me.rdoVCoachHum.Size = New System.Drawing.Size(45, 24)
        Me.rdoVCoachHum.TabIndex = 1
        Me.rdoVCoachHum.TabStop = True
        Me.rdoVCoachHum.Text = "Hum"
        Me.rdoVCoachHum.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel44
        '
        Me.TableLayoutPanel44.ColumnCount = 2
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel44.Controls.Add(Me.rdoHCoachAI, 0, 0)
        Me.TableLayoutPanel44.Controls.Add(Me.rdoHCoachHum, 1, 0)
        Me.TableLayoutPanel44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel44.Location = New System.Drawing.Point(102, 56)
        Me.TableLayoutPanel44.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel44.Name = "TableLayoutPanel44"
        Me.TableLayoutPanel44.RowCount = 1
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel44.Size = New System.Drawing.Size(102, 28)
        Me.TableLayoutPanel44.TabIndex = 6
        '
        'rdoHCoachAI
        '
        Me.rdoHCoachAI.AutoSize = True
        Me.rdoHCoachAI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoHCoachAI.Location = New System.Drawing.Point(3, 2)
        Me.rdoHCoachAI.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoHCoachAI.Name = "rdoHCoachAI"
        Me.rdoHCoachAI.Size = New System.Drawing.Size(45, 24)
        Me.rdoHCoachAI.TabIndex = 0
        Me.rdoHCoachAI.Text = "AI"
        Me.rdoHCoachAI.UseVisualStyleBackColor = True
        '
        'rdoHCoachHum
        '
        Me.rdoHCoachHum.AutoSize = True
        Me.rdoHCoachHum.Checked = True
        Me.rdoHCoachHum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoHCoachHum.Location = New System.Drawing.Point(54, 2)
        Me.rdoHCoachHum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoHCoachHum.Name = "rdoHCoachHum"
        Me.rdoHCoachHum.Size = New System.Drawing.Size(45, 24)
        Me.rdoHCoachHum.TabIndex = 1
        Me.rdoHCoachHum.TabStop = True
        Me.rdoHCoachHum.Text = "Hum"
        Me.rdoHCoachHum.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel52
        '
        Me.TableLayoutPanel52.ColumnCount = 2
        Me.TableLayoutPanel42.SetColumnSpan(Me.TableLayoutPanel52, 3)
        Me.TableLayoutPanel52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel52.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel52.Controls.Add(Me.rdoGameNormal, 0, 0)
        Me.TableLayoutPanel52.Controls.Add(Me.Label25, 1, 0)
        Me.TableLayoutPanel52.Controls.Add(Me.rdoGameHelper, 0, 1)
        Me.TableLayoutPanel52.Controls.Add(Me.Label26, 1, 1)
        Me.TableLayoutPanel52.Controls.Add(Me.rdoGameAuto, 0, 2)
        Me.TableLayoutPanel52.Controls.Add(Me.Label27, 1, 2)
        Me.TableLayoutPanel52.Controls.Add(Me.rdoGameRunSched, 0, 3)
        Me.TableLayoutPanel52.Controls.Add(Me.Label28, 1, 3)
        Me.TableLayoutPanel52.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel52.Location = New System.Drawing.Point(3, 114)
        Me.TableLayoutPanel52.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel52.Name = "TableLayoutPanel52"
        Me.TableLayoutPanel52.RowCount = 4
        Me.TableLayoutPanel42.SetRowSpan(Me.TableLayoutPanel52, 4)
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel52.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel52.Size = New System.Drawing.Size(302, 112)
        Me.TableLayoutPanel52.TabIndex = 7
        '
        'rdoGameNormal
        '
        Me.rdoGameNormal.AutoSize = True
        Me.rdoGameNormal.Checked = True
        Me.rdoGameNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoGameNormal.Location = New System.Drawing.Point(3, 2)
        Me.rdoGameNormal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoGameNormal.Name = "rdoGameNormal"
        Me.rdoGameNormal.Size = New System.Drawing.Size(114, 24)
        Me.rdoGameNormal.TabIndex = 0
        Me.rdoGameNormal.TabStop = True
        Me.rdoGameNormal.Text = "Normal"
        Me.rdoGameNormal.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label25.Location = New System.Drawing.Point(123, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(176, 28)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Play the game"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoGameHelper
        '
        Me.rdoGameHelper.AutoSize = True
        Me.rdoGameHelper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoGameHelper.Location = New System.Drawing.Point(3, 30)
        Me.rdoGameHelper.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoGameHelper.Name = "rdoGameHelper"
        Me.rdoGameHelper.Size = New System.Drawing.Size(114, 24)
        Me.rdoGameHelper.TabIndex = 2
        Me.rdoGameHelper.Text = "Helper"
        Me.rdoGameHelper.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label26.Location = New System.Drawing.Point(123, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(176, 28)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Play with helper"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoGameAuto
        '
        Me.rdoGameAuto.AutoSize = True
        Me.rdoGameAuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoGameAuto.Location = New System.Drawing.Point(3, 58)
        Me.rdoGameAuto.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoGameAuto.Name = "rdoGameAuto"
        Me.rdoGameAuto.Size = New System.Drawing.Size(114, 24)
        Me.rdoGameAuto.TabIndex = 4
        Me.rdoGameAuto.Text = "Auto Play"
        Me.rdoGameAuto.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label27.Location = New System.Drawing.Point(123, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(176, 28)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "Computer plays both teams"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoGameRunSched
        '
        Me.rdoGameRunSched.AutoSize = True
        Me.rdoGameRunSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdoGameRunSched.Location = New System.Drawing.Point(3, 86)
        Me.rdoGameRunSched.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rdoGameRunSched.Name = "rdoGameRunSched"
        Me.rdoGameRunSched.Size = New System.Drawing.Size(114, 24)
        Me.rdoGameRunSched.TabIndex = 6
        Me.rdoGameRunSched.Text = "Run Schedule"
        Me.rdoGameRunSched.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label28.Location = New System.Drawing.Point(123, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(176, 28)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Computer plays the schedule"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeague
        '
        Me.lblLeague.AutoSize = True
        Me.lblLeague.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLeague.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeague.Location = New System.Drawing.Point(3, 231)
        Me.lblLeague.Name = "lblLeague"
        Me.lblLeague.Size = New System.Drawing.Size(308, 46)
        Me.lblLeague.TabIndex = 1
        Me.lblLeague.Text = ""
        Me.lblLeague.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtInfo
        '
        Me.txtInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInfo.Location = New System.Drawing.Point(3, 279)
        Me.txtInfo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ReadOnly = True
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInfo.Size = New System.Drawing.Size(308, 95)
        Me.txtInfo.TabIndex = 2
        '
        'DblBufferedTable2
        '
        Me.DblBufferedTable2.BackColor = System.Drawing.Color.DarkGreen
        Me.DblBufferedTable2.ColumnCount = 4
        Me.DblBufferedTable2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.DblBufferedTable2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.DblBufferedTable2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.DblBufferedTable2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos7, 0, 1)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos8, 1, 0)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos9, 3, 1)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos6, 1, 2)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos4, 2, 2)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos5, 0, 3)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos3, 3, 3)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos1, 1, 4)
        Me.DblBufferedTable2.Controls.Add(Me.lblFieldPos2, 1, 5)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos7, 0, 2)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos8, 2, 0)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos9, 3, 2)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos6, 1, 3)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos4, 2, 3)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos5, 0, 4)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos3, 3, 4)
        Me.DblBufferedTable2.Controls.Add(Me.lblPos2, 2, 5)
        Me.DblBufferedTable2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DblBufferedTable2.Location = New System.Drawing.Point(3, 378)
        Me.DblBufferedTable2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DblBufferedTable2.Name = "DblBufferedTable2"
        Me.DblBufferedTable2.RowCount = 6
        Me.DblBufferedTable2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DblBufferedTable2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DblBufferedTable2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DblBufferedTable2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DblBufferedTable2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DblBufferedTable2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.DblBufferedTable2.Size = New System.Drawing.Size(308, 203)
        Me.DblBufferedTable2.TabIndex = 3
        '
        'lblFieldPos1
        '
        Me.lblFieldPos1.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos1.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos1.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos1.Name = "lblFieldPos1"
        Me.lblFieldPos1.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos1.TabIndex = 131
        Me.lblFieldPos1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos2
        '
        Me.lblFieldPos2.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos2.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos2.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos2.Name = "lblFieldPos2"
        Me.lblFieldPos2.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos2.TabIndex = 132
        Me.lblFieldPos2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos3
        '
        Me.lblFieldPos3.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos3.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos3.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos3.Name = "lblFieldPos3"
        Me.lblFieldPos3.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos3.TabIndex = 133
        Me.lblFieldPos3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos4
        '
        Me.lblFieldPos4.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos4.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos4.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos4.Name = "lblFieldPos4"
        Me.lblFieldPos4.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos4.TabIndex = 134
        Me.lblFieldPos4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos5
        '
        Me.lblFieldPos5.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos5.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos5.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos5.Name = "lblFieldPos5"
        Me.lblFieldPos5.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos5.TabIndex = 135
        Me.lblFieldPos5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos6
        '
        Me.lblFieldPos6.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos6.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos6.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos6.Name = "lblFieldPos6"
        Me.lblFieldPos6.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos6.TabIndex = 136
        Me.lblFieldPos6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos7
        '
        Me.lblFieldPos7.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos7.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos7.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos7.Name = "lblFieldPos7"
        Me.lblFieldPos7.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos7.TabIndex = 137
        Me.lblFieldPos7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos8
        '
        Me.lblFieldPos8.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos8.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos8.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos8.Name = "lblFieldPos8"
        Me.lblFieldPos8.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos8.TabIndex = 138
        Me.lblFieldPos8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblFieldPos9
        '
        Me.lblFieldPos9.BackColor = System.Drawing.Color.Transparent
        Me.lblFieldPos9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFieldPos9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldPos9.ForeColor = System.Drawing.Color.White
        Me.lblFieldPos9.Location = New System.Drawing.Point(0, 0)
        Me.lblFieldPos9.Name = "lblFieldPos9"
        Me.lblFieldPos9.Size = New System.Drawing.Size(77, 33)
        Me.lblFieldPos9.TabIndex = 139
        Me.lblFieldPos9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblPos9
        '
        Me.lblPos9.BackColor = System.Drawing.Color.Transparent
        Me.lblPos9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos9.ForeColor = System.Drawing.Color.White
        Me.lblPos9.Location = New System.Drawing.Point(231, 66)
        Me.lblPos9.Name = "lblPos9"
        Me.lblPos9.Size = New System.Drawing.Size(77, 33)
        Me.lblPos9.TabIndex = 146
        Me.lblPos9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos2
        '
        Me.lblPos2.BackColor = System.Drawing.Color.Transparent
        Me.lblPos2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos2.ForeColor = System.Drawing.Color.White
        Me.lblPos2.Location = New System.Drawing.Point(154, 165)
        Me.lblPos2.Name = "lblPos2"
    End Sub

End Class
