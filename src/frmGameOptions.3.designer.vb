Partial Class frmGameOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGameOptions))
        lblPos2.Size = New System.Drawing.Size(63, 29)
        lblPos2.TabIndex = 143
        lblPos2.Text = "c"
        lblPos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPos6
        '
        lblPos6.BackColor = System.Drawing.Color.Transparent
        lblPos6.Dock = System.Windows.Forms.DockStyle.Fill
        lblPos6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPos6.ForeColor = System.Drawing.Color.White
        lblPos6.Location = New System.Drawing.Point(72, 144)
        lblPos6.Name = "lblPos6"
        lblPos6.Size = New System.Drawing.Size(63, 18)
        lblPos6.TabIndex = 142
        lblPos6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPos3
        '
        lblPos3.BackColor = System.Drawing.Color.Transparent
        lblPos3.Dock = System.Windows.Forms.DockStyle.Fill
        lblPos3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPos3.ForeColor = System.Drawing.Color.White
        lblPos3.Location = New System.Drawing.Point(164, 180)
        lblPos3.Name = "lblPos3"
        lblPos3.Size = New System.Drawing.Size(63, 18)
        lblPos3.TabIndex = 139
        lblPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos4
        '
        lblPos4.BackColor = System.Drawing.Color.Transparent
        lblPos4.Dock = System.Windows.Forms.DockStyle.Fill
        lblPos4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPos4.ForeColor = System.Drawing.Color.White
        lblPos4.Location = New System.Drawing.Point(141, 144)
        lblPos4.Name = "lblPos4"
        lblPos4.Size = New System.Drawing.Size(63, 18)
        lblPos4.TabIndex = 141
        lblPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos5
        '
        lblPos5.BackColor = System.Drawing.Color.Transparent
        lblPos5.Dock = System.Windows.Forms.DockStyle.Fill
        lblPos5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPos5.ForeColor = System.Drawing.Color.White
        lblPos5.Location = New System.Drawing.Point(49, 180)
        lblPos5.Name = "lblPos5"
        lblPos5.Size = New System.Drawing.Size(63, 18)
        lblPos5.TabIndex = 140
        lblPos5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPos7
        '
        lblPos7.BackColor = System.Drawing.Color.Transparent
        lblPos7.Dock = System.Windows.Forms.DockStyle.Fill
        lblPos7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPos7.ForeColor = System.Drawing.Color.White
        lblPos7.Location = New System.Drawing.Point(49, 90)
        lblPos7.Name = "lblPos7"
        lblPos7.Size = New System.Drawing.Size(63, 18)
        lblPos7.TabIndex = 144
        lblPos7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos8
        '
        lblPos8.BackColor = System.Drawing.Color.Transparent
        lblPos8.Dock = System.Windows.Forms.DockStyle.Fill
        lblPos8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPos8.ForeColor = System.Drawing.Color.White
        lblPos8.Location = New System.Drawing.Point(95, 72)
        lblPos8.Name = "lblPos8"
        lblPos8.Size = New System.Drawing.Size(63, 18)
        lblPos8.TabIndex = 145
        lblPos8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ListBox1
        '
        ListBox1.FormattingEnabled = True
        ListBox1.ItemHeight = 20
        ListBox1.Location = New System.Drawing.Point(1392, 209)
        ListBox1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        ListBox1.Name = "ListBox1"
        ListBox1.Size = New System.Drawing.Size(10, 24)
        ListBox1.TabIndex = 34
        '
        'ListBox2
        '
        ListBox2.FormattingEnabled = True
        ListBox2.ItemHeight = 20
        ListBox2.Location = New System.Drawing.Point(1392, 246)
        ListBox2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        ListBox2.Name = "ListBox2"
        ListBox2.Size = New System.Drawing.Size(8, 24)
        ListBox2.TabIndex = 35
        '
        'ToolStrip1
        '
        ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {tbBtnCancel})
        ToolStrip1.Location = New System.Drawing.Point(0, 0)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        ToolStrip1.Size = New System.Drawing.Size(1352, 37)
        ToolStrip1.TabIndex = 36
        ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnCancel
        '
        tbBtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        tbBtnCancel.Image = CType(resources.GetObject("tbBtnCancel.Image"), System.Drawing.Image)
        tbBtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        tbBtnCancel.Name = "tbBtnCancel"
        tbBtnCancel.Size = New System.Drawing.Size(34, 34)
        tbBtnCancel.ToolTipText = "Cancel"
        '
        'frmGameOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1352, 728)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TableLayoutPanel27)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmGameOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Game Options"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.numInnings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.numInnings2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.numRosterSize2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel37.ResumeLayout(False)
        CType(Me.numInningsDoubleHeader2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel28.ResumeLayout(False)
        Me.TableLayoutPanel32.ResumeLayout(False)
        Me.TableLayoutPanel32.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel19.PerformLayout()
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel20.PerformLayout()
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel26.PerformLayout()
        Me.TableLayoutPanel29.ResumeLayout(False)
        Me.TableLayoutPanel29.PerformLayout()
        Me.TableLayoutPanel30.ResumeLayout(False)
        Me.TableLayoutPanel31.ResumeLayout(False)
        Me.TableLayoutPanel31.PerformLayout()
        Me.TableLayoutPanel33.ResumeLayout(False)
        Me.TableLayoutPanel33.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel40.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.numRosterSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel36.ResumeLayout(False)
        CType(Me.numInningsDoubleHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel38.ResumeLayout(False)
        Me.TableLayoutPanel38.PerformLayout()
        Me.TableLayoutPanel39.ResumeLayout(False)
        Me.TableLayoutPanel45.ResumeLayout(False)
        Me.TableLayoutPanel45.PerformLayout()
        CType(Me.numFbBrkBonus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel51.ResumeLayout(False)
        Me.TableLayoutPanel51.PerformLayout()
        CType(Me.numDeadBallEraRun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel41.ResumeLayout(False)
        Me.TableLayoutPanel41.PerformLayout()
        Me.TableLayoutPanel53.ResumeLayout(False)
        Me.TableLayoutPanel53.PerformLayout()
        CType(Me.numOverusage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel46.ResumeLayout(False)
        Me.TableLayoutPanel46.PerformLayout()
        Me.TableLayoutPanel47.ResumeLayout(False)
        Me.TableLayoutPanel47.PerformLayout()
        CType(Me.numPBPDelayNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPBPDelayAutoPlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numPBPDelaySchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel48.ResumeLayout(False)
        Me.TableLayoutPanel49.ResumeLayout(False)
        Me.TableLayoutPanel49.PerformLayout()
        Me.TableLayoutPanel50.ResumeLayout(False)
        Me.TableLayoutPanel50.PerformLayout()
        Me.TableLayoutPanel27.ResumeLayout(False)
        Me.TableLayoutPanel27.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel35.ResumeLayout(False)
        Me.TableLayoutPanel35.PerformLayout()
        Me.TableLayoutPanel34.ResumeLayout(False)
        Me.TableLayoutPanel42.ResumeLayout(False)
        Me.TableLayoutPanel42.PerformLayout()
        Me.TableLayoutPanel43.ResumeLayout(False)
        Me.TableLayoutPanel43.PerformLayout()
        Me.TableLayoutPanel44.ResumeLayout(False)
        Me.TableLayoutPanel44.PerformLayout()
        Me.TableLayoutPanel52.ResumeLayout(False)
        Me.TableLayoutPanel52.PerformLayout()
        Me.DblBufferedTable2.ResumeLayout(False)
        Me.DblBufferedTable2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
