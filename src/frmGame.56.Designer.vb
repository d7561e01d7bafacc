Partial Class frmGame
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'cboPosH4
        '
        Me.cboPosH4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH4.FormattingEnabled = True
        Me.cboPosH4.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH4.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH4.Name = "cboPosH4"
        Me.cboPosH4.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH4.Tag = "4"
        '
        'lblRatH4
        '
        Me.lblRatH4.AutoSize = False
        Me.lblRatH4.Name = "lblRatH4"
        Me.lblRatH4.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH4.Text = ""
        Me.lblRatH4.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH5
        '
        Me.btnH5.Name = "btnH5"
        Me.btnH5.Size = New System.Drawing.Size(22, 22)
        Me.btnH5.Text = ""
        Me.btnH5.UseVisualStyleBackColor = True
        Me.btnH5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH5.Tag = "5"
        '
        'lblPlatoon5H
        '
        Me.lblPlatoon5H.AutoSize = False
        Me.lblPlatoon5H.Name = "lblPlatoon5H"
        Me.lblPlatoon5H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon5H.Text = ""
        Me.lblPlatoon5H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon5H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon5H.Tag = "5"
        Me.lblPlatoon5H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH5
        '
        Me.cboPosH5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH5.FormattingEnabled = True
        Me.cboPosH5.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH5.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH5.Name = "cboPosH5"
        Me.cboPosH5.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH5.Tag = "5"
        '
        'lblRatH5
        '
        Me.lblRatH5.AutoSize = False
        Me.lblRatH5.Name = "lblRatH5"
        Me.lblRatH5.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH5.Text = ""
        Me.lblRatH5.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH6
        '
        Me.btnH6.Name = "btnH6"
        Me.btnH6.Size = New System.Drawing.Size(22, 22)
        Me.btnH6.Text = ""
        Me.btnH6.UseVisualStyleBackColor = True
        Me.btnH6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH6.Tag = "6"
        '
        'lblPlatoon6H
        '
        Me.lblPlatoon6H.AutoSize = False
        Me.lblPlatoon6H.Name = "lblPlatoon6H"
        Me.lblPlatoon6H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon6H.Text = ""
        Me.lblPlatoon6H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon6H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon6H.Tag = "6"
        Me.lblPlatoon6H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH6
        '
        Me.cboPosH6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH6.FormattingEnabled = True
        Me.cboPosH6.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH6.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH6.Name = "cboPosH6"
        Me.cboPosH6.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH6.Tag = "6"
        '
        'lblRatH6
        '
        Me.lblRatH6.AutoSize = False
        Me.lblRatH6.Name = "lblRatH6"
        Me.lblRatH6.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH6.Text = ""
        Me.lblRatH6.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH7
        '
        Me.btnH7.Name = "btnH7"
        Me.btnH7.Size = New System.Drawing.Size(22, 22)
        Me.btnH7.Text = ""
        Me.btnH7.UseVisualStyleBackColor = True
        Me.btnH7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH7.Tag = "7"
        '
        'lblPlatoon7H
        '
        Me.lblPlatoon7H.AutoSize = False
        Me.lblPlatoon7H.Name = "lblPlatoon7H"
        Me.lblPlatoon7H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon7H.Text = ""
        Me.lblPlatoon7H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon7H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon7H.Tag = "7"
        Me.lblPlatoon7H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH7
        '
        Me.cboPosH7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH7.FormattingEnabled = True
        Me.cboPosH7.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH7.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH7.Name = "cboPosH7"
        Me.cboPosH7.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH7.Tag = "7"
        '
        'lblRatH7
        '
        Me.lblRatH7.AutoSize = False
        Me.lblRatH7.Name = "lblRatH7"
        Me.lblRatH7.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH7.Text = ""
        Me.lblRatH7.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH8
        '
        Me.btnH8.Name = "btnH8"
        Me.btnH8.Size = New System.Drawing.Size(22, 22)
        Me.btnH8.Text = ""
        Me.btnH8.UseVisualStyleBackColor = True
        Me.btnH8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH8.Tag = "8"
        '
        'lblPlatoon8H
        '
        Me.lblPlatoon8H.AutoSize = False
        Me.lblPlatoon8H.Name = "lblPlatoon8H"
        Me.lblPlatoon8H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon8H.Text = ""
        Me.lblPlatoon8H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon8H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon8H.Tag = "8"
        Me.lblPlatoon8H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH8
        '
        Me.cboPosH8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH8.FormattingEnabled = True
        Me.cboPosH8.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH8.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH8.Name = "cboPosH8"
        Me.cboPosH8.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH8.Tag = "8"
        '
        'lblRatH8
        '
        Me.lblRatH8.AutoSize = False
        Me.lblRatH8.Name = "lblRatH8"
        Me.lblRatH8.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH8.Text = ""
        Me.lblRatH8.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnH9
        '
        Me.btnH9.Name = "btnH9"
        Me.btnH9.Size = New System.Drawing.Size(22, 22)
        Me.btnH9.Text = ""
        Me.btnH9.UseVisualStyleBackColor = True
        Me.btnH9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnH9.Tag = "9"
        '
        'lblPlatoon9H
        '
        Me.lblPlatoon9H.AutoSize = False
        Me.lblPlatoon9H.Name = "lblPlatoon9H"
        Me.lblPlatoon9H.Size = New System.Drawing.Size(100, 22)
        Me.lblPlatoon9H.Text = ""
        Me.lblPlatoon9H.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPlatoon9H.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPlatoon9H.Tag = "9"
        Me.lblPlatoon9H.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosH9
        '
        Me.cboPosH9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosH9.FormattingEnabled = True
        Me.cboPosH9.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH", "PH", "PR"})
        Me.cboPosH9.Margin = New System.Windows.Forms.Padding(1)
        Me.cboPosH9.Name = "cboPosH9"
        Me.cboPosH9.Size = New System.Drawing.Size(50, 21)
        Me.cboPosH9.Tag = "9"
        '
        'lblRatH9
        '
        Me.lblRatH9.AutoSize = False
        Me.lblRatH9.Name = "lblRatH9"
        Me.lblRatH9.Size = New System.Drawing.Size(30, 22)
        Me.lblRatH9.Text = ""
        Me.lblRatH9.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRatH9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnHP
        '
        Me.btnHP.Name = "btnHP"
        Me.btnHP.Size = New System.Drawing.Size(22, 22)
        Me.btnHP.Text = "P"
        Me.btnHP.UseVisualStyleBackColor = True
        Me.btnHP.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHP.Tag = "10"
        '
        'lblPitcherH
        '
        Me.lblPitcherH.AutoSize = False
        Me.lblPitcherH.Name = "lblPitcherH"
        Me.lblPitcherH.Size = New System.Drawing.Size(100, 22)
        Me.lblPitcherH.Text = ""
        Me.lblPitcherH.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPitcherH.Margin = New System.Windows.Forms.Padding(1)
        Me.lblPitcherH.Tag = "10"
        Me.lblPitcherH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHPitLR
        '
        Me.lblHPitLR.AutoSize = False
        Me.lblHPitLR.Name = "lblHPitLR"
        Me.lblHPitLR.Size = New System.Drawing.Size(50, 22)
        Me.lblHPitLR.Text = ""
        Me.lblHPitLR.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRatPH
        '
        Me.lblRatPH.AutoSize = False
        Me.lblRatPH.Name = "lblRatPH"
        Me.lblRatPH.Size = New System.Drawing.Size(30, 22)
        Me.lblRatPH.Text = ""
        Me.lblRatPH.Margin = New System.Windows.Forms.Padding(1)
        '
        'prgPitcherH
        '
        Me.prgPitcherH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.prgPitcherH.Margin = New System.Windows.Forms.Padding(1)
        Me.prgPitcherH.Name = "prgPitcherH"
        Me.prgPitcherH.Size = New System.Drawing.Size(220, 14)
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Controls.Add(Me.lblHBalls, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblHStrikes, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblHTotalPitches, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblPitchesPAH, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblHBattersFaced, 4, 0)
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblHBalls
        '
        Me.lblHBalls.AutoSize = True
        Me.lblHBalls.Name = "lblHBalls"
        Me.lblHBalls.Text = ""
        '
        'lblHStrikes
        '
        Me.lblHStrikes.AutoSize = True
        Me.lblHStrikes.Name = "lblHStrikes"
        Me.lblHStrikes.Text = ""
        '
        'lblHTotalPitches
        '
        Me.lblHTotalPitches.AutoSize = True
        Me.lblHTotalPitches.Name = "lblHTotalPitches"
        Me.lblHTotalPitches.Text = ""
        '
        'lblPitchesPAH
        '
        Me.lblPitchesPAH.AutoSize = True
        Me.lblPitchesPAH.Name = "lblPitchesPAH"
        Me.lblPitchesPAH.Text = ""
        '
        'lblHBattersFaced
        '
        Me.lblHBattersFaced.AutoSize = True
        Me.lblHBattersFaced.Name = "lblHBattersFaced"
        Me.lblHBattersFaced.Text = ""
        '
        'lstBenchH
        '
        Me.lstBenchH.FormattingEnabled = True
        Me.lstBenchH.Margin = New System.Windows.Forms.Padding(1)
        Me.lstBenchH.Name = "lstBenchH"
        Me.lstBenchH.Size = New System.Drawing.Size(140, 160)
        '
        'lstBullpenH
        '
        Me.lstBullpenH.FormattingEnabled = True
        Me.lstBullpenH.Margin = New System.Windows.Forms.Padding(1)
        Me.lstBullpenH.Name = "lstBullpenH"
        Me.lstBullpenH.Size = New System.Drawing.Size(86, 160)
        '
        'BorderLabelHName
        '
        Me.BorderLabelHName.AutoSize = False
        Me.BorderLabelHName.Name = "BorderLabelHName"
        Me.BorderLabelHName.Size = New System.Drawing.Size(220, 24)
        Me.BorderLabelHName.Text = ""
        Me.BorderLabelHName.Margin = New System.Windows.Forms.Padding(1)
        '
        'chkAutoPosition
        '
        Me.chkAutoPosition.AutoSize = True
        Me.chkAutoPosition.Name = "chkAutoPosition"
        Me.chkAutoPosition.Text = "Auto position fielders"
        Me.chkAutoPosition.UseVisualStyleBackColor = True
        '
        'tblDefense
        '
        Me.tblDefense.Controls.Add(Me.btnPos1, 0, 0)
        Me.tblDefense.Controls.Add(Me.lblPosInfo1, 1, 0)
        Me.tblDefense.Controls.Add(Me.btnPos2, 0, 1)
        Me.tblDefense.Controls.Add(Me.lblPosInfo2, 1, 1)
        Me.tblDefense.Controls.Add(Me.btnPos3, 0, 2)
        Me.tblDefense.Controls.Add(Me.lblPosInfo3, 1, 2)
        Me.tblDefense.Controls.Add(Me.btnPos4, 0, 3)
        Me.tblDefense.Controls.Add(Me.lblPosInfo4, 1, 3)
        Me.tblDefense.Controls.Add(Me.btnPos5, 0, 4)
        Me.tblDefense.Controls.Add(Me.lblPosInfo5, 1, 4)
        Me.tblDefense.Controls.Add(Me.btnPos6, 0, 5)
        Me.tblDefense.Controls.Add(Me.lblPosInfo6, 1, 5)
        Me.tblDefense.Controls.Add(Me.btnPos7, 0, 6)
        Me.tblDefense.Controls.Add(Me.lblPosInfo7, 1, 6)
        Me.tblDefense.Controls.Add(Me.btnPos8, 0, 7)
        Me.tblDefense.Controls.Add(Me.lblPosInfo8, 1, 7)
        Me.tblDefense.Controls.Add(Me.btnPos9, 0, 8)
        Me.tblDefense.Controls.Add(Me.lblPosInfo9, 1, 8)
        Me.tblDefense.Controls.Add(Me.btnPosAll, 0, 9)
        Me.tblDefense.SetColumnSpan(Me.btnPosAll, 2)
        Me.tblDefense.Controls.Add(Me.btnPosAllOutfield, 0, 10)
        Me.tblDefense.SetColumnSpan(Me.btnPosAllOutfield, 2)
        Me.tblDefense.Controls.Add(Me.btnPosHold, 0, 11)
        Me.tblDefense.SetColumnSpan(Me.btnPosHold, 2)
        Me.tblDefense.Controls.Add(Me.btnPosHold2, 0, 12)
        Me.tblDefense.SetColumnSpan(Me.btnPosHold2, 2)
        Me.tblDefense.Controls.Add(Me.btnPosHold3, 0, 13)
        Me.tblDefense.SetColumnSpan(Me.btnPosHold3, 2)
        Me.tblDefense.ColumnCount = 2
        Me.tblDefense.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowCount = 14
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDefense.AutoSize = True
        Me.tblDefense.Name = "tblDefense"
        Me.tblDefense.Margin = New System.Windows.Forms.Padding(1)
        '
        'btnPos1
        '
        Me.btnPos1.Name = "btnPos1"
        Me.btnPos1.Size = New System.Drawing.Size(30, 30)
        Me.btnPos1.Text = ""
        Me.btnPos1.UseVisualStyleBackColor = True
        Me.btnPos1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos1.Tag = "1"
        '
        'lblPosInfo1
        '
        Me.lblPosInfo1.AutoSize = True
        Me.lblPosInfo1.Name = "lblPosInfo1"
        Me.lblPosInfo1.Text = ""
        Me.lblPosInfo1.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos2
        '
        Me.btnPos2.Name = "btnPos2"
        Me.btnPos2.Size = New System.Drawing.Size(30, 30)
        Me.btnPos2.Text = ""
        Me.btnPos2.UseVisualStyleBackColor = True
        Me.btnPos2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos2.Tag = "2"
        '
        'lblPosInfo2
        '
        Me.lblPosInfo2.AutoSize = True
        Me.lblPosInfo2.Name = "lblPosInfo2"
        Me.lblPosInfo2.Text = ""
        Me.lblPosInfo2.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos3
        '
        Me.btnPos3.Name = "btnPos3"
        Me.btnPos3.Size = New System.Drawing.Size(30, 30)
        Me.btnPos3.Text = ""
        Me.btnPos3.UseVisualStyleBackColor = True
        Me.btnPos3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos3.Tag = "3"
        '
        'lblPosInfo3
        '
        Me.lblPosInfo3.AutoSize = True
        Me.lblPosInfo3.Name = "lblPosInfo3"
        Me.lblPosInfo3.Text = ""
        Me.lblPosInfo3.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos4
        '
        Me.btnPos4.Name = "btnPos4"
        Me.btnPos4.Size = New System.Drawing.Size(30, 30)
        Me.btnPos4.Text = ""
        Me.btnPos4.UseVisualStyleBackColor = True
        Me.btnPos4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos4.Tag = "4"
        '
        'lblPosInfo4
        '
        Me.lblPosInfo4.AutoSize = True
        Me.lblPosInfo4.Name = "lblPosInfo4"
        Me.lblPosInfo4.Text = ""
        Me.lblPosInfo4.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos5
        '
        Me.btnPos5.Name = "btnPos5"
        Me.btnPos5.Size = New System.Drawing.Size(30, 30)
        Me.btnPos5.Text = ""
        Me.btnPos5.UseVisualStyleBackColor = True
        Me.btnPos5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos5.Tag = "5"
        '
        'lblPosInfo5
        '
        Me.lblPosInfo5.AutoSize = True
        Me.lblPosInfo5.Name = "lblPosInfo5"
        Me.lblPosInfo5.Text = ""
        Me.lblPosInfo5.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos6
        '
        Me.btnPos6.Name = "btnPos6"
        Me.btnPos6.Size = New System.Drawing.Size(30, 30)
        Me.btnPos6.Text = ""
        Me.btnPos6.UseVisualStyleBackColor = True
        Me.btnPos6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos6.Tag = "6"
        '
        'lblPosInfo6
        '
        Me.lblPosInfo6.AutoSize = True
        Me.lblPosInfo6.Name = "lblPosInfo6"
        Me.lblPosInfo6.Text = ""
        Me.lblPosInfo6.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos7
        '
        Me.btnPos7.Name = "btnPos7"
        Me.btnPos7.Size = New System.Drawing.Size(30, 30)
        Me.btnPos7.Text = ""
        Me.btnPos7.UseVisualStyleBackColor = True
        Me.btnPos7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos7.Tag = "7"
        '
        'lblPosInfo7
        '
        Me.lblPosInfo7.AutoSize = True
        Me.lblPosInfo7.Name = "lblPosInfo7"
        Me.lblPosInfo7.Text = ""
        Me.lblPosInfo7.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos8
        '
        Me.btnPos8.Name = "btnPos8"
        Me.btnPos8.Size = New System.Drawing.Size(30, 30)
        Me.btnPos8.Text = ""
        Me.btnPos8.UseVisualStyleBackColor = True
        Me.btnPos8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos8.Tag = "8"
        '
        'lblPosInfo8
        '
        Me.lblPosInfo8.AutoSize = True
        Me.lblPosInfo8.Name = "lblPosInfo8"
        Me.lblPosInfo8.Text = ""
        Me.lblPosInfo8.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPos9
        '
        Me.btnPos9.Name = "btnPos9"
        Me.btnPos9.Size = New System.Drawing.Size(30, 30)
        Me.btnPos9.Text = ""
        Me.btnPos9.UseVisualStyleBackColor = True
        Me.btnPos9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPos9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPos9.Tag = "9"
        '
        'lblPosInfo9
        '
        Me.lblPosInfo9.AutoSize = True
        Me.lblPosInfo9.Name = "lblPosInfo9"
        Me.lblPosInfo9.Text = ""
        Me.lblPosInfo9.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPosAll
        '
        Me.btnPosAll.Name = "btnPosAll"
        Me.btnPosAll.Size = New System.Drawing.Size(60, 24)
        Me.btnPosAll.Text = "IF"
        Me.btnPosAll.UseVisualStyleBackColor = True
        Me.btnPosAll.Margin = New System.Windows.Forms.Padding(1)
        '
        'btnPosAllOutfield
        '
        Me.btnPosAllOutfield.Name = "btnPosAllOutfield"
        Me.btnPosAllOutfield.Size = New System.Drawing.Size(60, 24)
        Me.btnPosAllOutfield.Text = "OF"
        Me.btnPosAllOutfield.UseVisualStyleBackColor = True
        Me.btnPosAllOutfield.Margin = New System.Windows.Forms.Padding(1)
        '
        'btnPosHold
        '
        Me.btnPosHold.Name = "btnPosHold"
        Me.btnPosHold.Size = New System.Drawing.Size(60, 24)
        Me.btnPosHold.Text = "Hold 1B"
        Me.btnPosHold.UseVisualStyleBackColor = True
        Me.btnPosHold.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPosHold.Tag = "0"
        '
        'btnPosHold2
        '
        Me.btnPosHold2.Name = "btnPosHold2"
        Me.btnPosHold2.Size = New System.Drawing.Size(60, 24)
        Me.btnPosHold2.Text = "Hold 2B"
        Me.btnPosHold2.UseVisualStyleBackColor = True
        Me.btnPosHold2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPosHold2.Tag = "0"
        '
        'btnPosHold3
        '
        Me.btnPosHold3.Name = "btnPosHold3"
        Me.btnPosHold3.Size = New System.Drawing.Size(60, 24)
        Me.btnPosHold3.Text = "Hold 3B"
        Me.btnPosHold3.UseVisualStyleBackColor = True
        Me.btnPosHold3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPosHold3.Tag = "0"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'lblScoring
        '
        Me.lblScoring.AutoSize = False
        Me.lblScoring.Name = "lblScoring"
        Me.lblScoring.Size = New System.Drawing.Size(600, 36)
        Me.lblScoring.Text = ""
        Me.lblScoring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblScoring.BackColor = System.Drawing.Color.Black
        Me.lblScoring.ForeColor = System.Drawing.Color.Gold
        '
        'pnlDiceHolder
        '
        Me.pnlDiceHolder.Controls.Add(Me.tblDiceHolder)
        Me.pnlDiceHolder.AutoSize = True
        Me.pnlDiceHolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlDiceHolder.Name = "pnlDiceHolder"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.Controls.Add(Me.pnlButtonHolder, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.numPBP, 1, 0)
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'pnlListHolder
        '
        Me.pnlListHolder.Controls.Add(Me.tblListHolder)
        Me.pnlListHolder.AutoSize = True
        Me.pnlListHolder.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.pnlListHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlListHolder.Name = "pnlListHolder"
        '
        'rtfPBP
        '
        Me.rtfPBP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfPBP.Name = "rtfPBP"
        Me.rtfPBP.ReadOnly = True
        Me.rtfPBP.Text = ""
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.picStadium)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.grpProgrammer)
        Me.TabPage1.Controls.Add(Me.tblManualDice)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Field"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'picStadium
        '
        Me.picStadium.Controls.Add(Me.picFielder1)
        Me.picStadium.Controls.Add(Me.picFielder2)
        Me.picStadium.Controls.Add(Me.picFielder3)
        Me.picStadium.Controls.Add(Me.picFielder4)
        Me.picStadium.Controls.Add(Me.picFielder5)
        Me.picStadium.Controls.Add(Me.picFielder6)
        Me.picStadium.Controls.Add(Me.picFielder7)
        Me.picStadium.Controls.Add(Me.picFielder8)
        Me.picStadium.Controls.Add(Me.picFielder9)
        Me.picStadium.Controls.Add(Me.picFielderOverlay)
        Me.picStadium.Controls.Add(Me.picBall)
        Me.picStadium.Controls.Add(Me.lblAdjustments)
        Me.picStadium.Controls.Add(Me.lblFielder3)
        Me.picStadium.Controls.Add(Me.lblFielder4)
        Me.picStadium.Controls.Add(Me.lblFielder5)
        Me.picStadium.Controls.Add(Me.lblFielder6)
        Me.picStadium.Controls.Add(Me.picHold)
        Me.picStadium.Controls.Add(Me.picHold2)
        Me.picStadium.Controls.Add(Me.picHold3)
        Me.picStadium.Controls.Add(Me.pnlRunner1)
        Me.picStadium.Controls.Add(Me.pnlRunner2)
        Me.picStadium.Controls.Add(Me.pnlRunner3)
        Me.picStadium.Controls.Add(Me.pnlBatterL)
        Me.picStadium.Controls.Add(Me.pnlBatterR)
        Me.picStadium.Controls.Add(Me.pnlPitcher)
        Me.picStadium.Controls.Add(Me.pnlFielder)
        Me.picStadium.BackColor = System.Drawing.Color.DarkGreen
        Me.picStadium.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picStadium.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picStadium.Name = "picStadium"
        Me.picStadium.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.wbPitcher)
        Me.GroupBox1.Controls.Add(Me.wbHitter)
        Me.GroupBox1.Controls.Add(Me.wbFielder)
        Me.GroupBox1.Controls.Add(Me.ToolStrip3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 400)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Player View"
        '
        'grpProgrammer
        '
        Me.grpProgrammer.Controls.Add(Me.TableLayoutPanel10)
        Me.grpProgrammer.Name = "grpProgrammer"
        Me.grpProgrammer.Size = New System.Drawing.Size(330, 290)
        Me.grpProgrammer.TabStop = False
        Me.grpProgrammer.Text = "Programmer"
        Me.grpProgrammer.Visible = False
        '
        'tblManualDice
        '
        Me.tblManualDice.Controls.Add(Me.cboManual10a, 0, 0)
        Me.tblManualDice.Controls.Add(Me.cboManual10b, 1, 0)
        Me.tblManualDice.Controls.Add(Me.cboManual20, 2, 0)
        Me.tblManualDice.Controls.Add(Me.cboManual6a, 3, 0)
        Me.tblManualDice.Controls.Add(Me.cboManual6b, 4, 0)
        Me.tblManualDice.Controls.Add(Me.btnManualOK, 5, 0)
        Me.tblManualDice.ColumnCount = 6
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.RowCount = 1
        Me.tblManualDice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblManualDice.AutoSize = True
        Me.tblManualDice.Name = "tblManualDice"
        Me.tblManualDice.Visible = False
        '
        'tblDiceHolder
        '
        Me.tblDiceHolder.Controls.Add(Me.tblDice, 0, 0)
        Me.tblDiceHolder.Controls.Add(Me.tblDiceZ, 1, 0)
        Me.tblDiceHolder.ColumnCount = 2
        Me.tblDiceHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceHolder.RowCount = 1
        Me.tblDiceHolder.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceHolder.AutoSize = True
        Me.tblDiceHolder.Name = "tblDiceHolder"
        '
        'tblDice
        '
        Me.tblDice.Controls.Add(Me.picD10a, 0, 0)
        Me.tblDice.Controls.Add(Me.picD10b, 1, 0)
        Me.tblDice.Controls.Add(Me.picD20, 2, 0)
        Me.tblDice.Controls.Add(Me.picD6a, 3, 0)
        Me.tblDice.Controls.Add(Me.picD6b, 4, 0)
        Me.tblDice.ColumnCount = 5
        Me.tblDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDice.RowCount = 1
        Me.tblDice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDice.AutoSize = True
        Me.tblDice.Name = "tblDice"
        '
        'tblDiceZ
        '
        Me.tblDiceZ.Controls.Add(Me.picD10aZ, 0, 0)
        Me.tblDiceZ.Controls.Add(Me.picD10bZ, 1, 0)
        Me.tblDiceZ.Controls.Add(Me.picD20Z, 2, 0)
        Me.tblDiceZ.Controls.Add(Me.picD6aZ, 3, 0)
        Me.tblDiceZ.Controls.Add(Me.picD6bZ, 4, 0)
        Me.tblDiceZ.ColumnCount = 5
        Me.tblDiceZ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceZ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceZ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceZ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceZ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceZ.RowCount = 1
        Me.tblDiceZ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceZ.AutoSize = True
        Me.tblDiceZ.Name = "tblDiceZ"
        '
        'picD10a
        '
        Me.picD10a.Name = "picD10a"
        Me.picD10a.Size = New System.Drawing.Size(32, 32)
        Me.picD10a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD10b
        '
        Me.picD10b.Name = "picD10b"
        Me.picD10b.Size = New System.Drawing.Size(32, 32)
        Me.picD10b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD20
        '
        Me.picD20.Name = "picD20"
        Me.picD20.Size = New System.Drawing.Size(32, 32)
        Me.picD20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD6a
        '
        Me.picD6a.Name = "picD6a"
        Me.picD6a.Size = New System.Drawing.Size(32, 32)
        Me.picD6a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD6b
        '
        Me.picD6b.Name = "picD6b"
        Me.picD6b.Size = New System.Drawing.Size(32, 32)
        Me.picD6b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD10aZ
        '
        Me.picD10aZ.Name = "picD10aZ"
        Me.picD10aZ.Size = New System.Drawing.Size(32, 32)
        Me.picD10aZ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD10bZ
        '
        Me.picD10bZ.Name = "picD10bZ"
        Me.picD10bZ.Size = New System.Drawing.Size(32, 32)
        Me.picD10bZ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD20Z
        '
        Me.picD20Z.Name = "picD20Z"
        Me.picD20Z.Size = New System.Drawing.Size(32, 32)
        Me.picD20Z.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD6aZ
        '
        Me.picD6aZ.Name = "picD6aZ"
        Me.picD6aZ.Size = New System.Drawing.Size(32, 32)
        Me.picD6aZ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD6bZ
        '
        Me.picD6bZ.Name = "picD6bZ"
        Me.picD6bZ.Size = New System.Drawing.Size(32, 32)
        Me.picD6bZ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'pnlButtonHolder
        '
        Me.pnlButtonHolder.Controls.Add(Me.btnDisplayPlayer)
        Me.pnlButtonHolder.Controls.Add(Me.btnReplay)
        Me.pnlButtonHolder.Controls.Add(Me.btnPause)
        Me.pnlButtonHolder.Controls.Add(Me.btnCancel)
        Me.pnlButtonHolder.Controls.Add(Me.btnPHitSlot)
        Me.pnlButtonHolder.Controls.Add(Me.btnSubstitute)
        Me.pnlButtonHolder.Controls.Add(Me.btnReset)
        Me.pnlButtonHolder.Controls.Add(Me.btnContinue)
        Me.pnlButtonHolder.Controls.Add(Me.btnDefender)
        Me.pnlButtonHolder.Controls.Add(Me.btnRunPlay)
        Me.pnlButtonHolder.Controls.Add(Me.btnRoll1)
        Me.pnlButtonHolder.Controls.Add(Me.btnRollDice)
        Me.pnlButtonHolder.Controls.Add(Me.btnGetCount)
        Me.pnlButtonHolder.Controls.Add(Me.btnBegin)
        Me.pnlButtonHolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlButtonHolder.Name = "pnlButtonHolder"
        Me.pnlButtonHolder.Size = New System.Drawing.Size(560, 30)
        '
        'numPBP
        '
        Me.numPBP.Name = "numPBP"
        Me.numPBP.Size = New System.Drawing.Size(48, 20)
        Me.numPBP.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnDisplayPlayer
        '
        Me.btnDisplayPlayer.Name = "btnDisplayPlayer"
        Me.btnDisplayPlayer.Size = New System.Drawing.Size(80, 28)
        Me.btnDisplayPlayer.Text = "Player"
        Me.btnDisplayPlayer.UseVisualStyleBackColor = True
        Me.btnDisplayPlayer.Dock = System.Windows.Forms.DockStyle.Left
        '
        'btnReplay
        '
        Me.btnReplay.Name = "btnReplay"
        Me.btnReplay.Size = New System.Drawing.Size(80, 28)
        Me.btnReplay.Text = "Replay"
        Me.btnReplay.UseVisualStyleBackColor = True
        Me.btnReplay.Dock = System.Windows.Forms.DockStyle.Left
        '
        'btnPause
        '
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(80, 28)
        Me.btnPause.Text = "Pause"
        Me.btnPause.UseVisualStyleBackColor = True
        Me.btnPause.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPause.Visible = False
        Me.btnPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'btnCancel
        '
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnCancel.Visible = False
        '
        'btnPHitSlot
        '
        Me.btnPHitSlot.Name = "btnPHitSlot"
        Me.btnPHitSlot.Size = New System.Drawing.Size(80, 28)
        Me.btnPHitSlot.Text = "P Slot"
        Me.btnPHitSlot.UseVisualStyleBackColor = True
        Me.btnPHitSlot.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnPHitSlot.Visible = False
        '
        'btnSubstitute
        '
        Me.btnSubstitute.Name = "btnSubstitute"
        Me.btnSubstitute.Size = New System.Drawing.Size(80, 28)
        Me.btnSubstitute.Text = "Substitute"
        Me.btnSubstitute.UseVisualStyleBackColor = True
        Me.btnSubstitute.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnSubstitute.Visible = False
        '
        'btnReset
        '
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(80, 28)
        Me.btnReset.Text = "Next"
        Me.btnReset.UseVisualStyleBackColor = True
        Me.btnReset.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnReset.Visible = False
        '
        'btnContinue
        '
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(80, 28)
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = True
        Me.btnContinue.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnContinue.Visible = False
        '
        'btnDefender
        '
        Me.btnDefender.Name = "btnDefender"
        Me.btnDefender.Size = New System.Drawing.Size(80, 28)
        Me.btnDefender.Text = "Defender"
        Me.btnDefender.UseVisualStyleBackColor = True
        Me.btnDefender.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDefender.Visible = False
        '
        'btnRunPlay
        '
        Me.btnRunPlay.Name = "btnRunPlay"
        Me.btnRunPlay.Size = New System.Drawing.Size(80, 28)
        Me.btnRunPlay.Text = "Run Play"
        Me.btnRunPlay.UseVisualStyleBackColor = True
        Me.btnRunPlay.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRunPlay.Visible = False
        '
        'btnRoll1
        '
        Me.btnRoll1.Name = "btnRoll1"
        Me.btnRoll1.Size = New System.Drawing.Size(80, 28)
        Me.btnRoll1.Text = "Roll"
        Me.btnRoll1.UseVisualStyleBackColor = True
        Me.btnRoll1.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRoll1.Visible = False
        '
        'btnRollDice
        '
        Me.btnRollDice.Name = "btnRollDice"
        Me.btnRollDice.Size = New System.Drawing.Size(80, 28)
        Me.btnRollDice.Text = "Roll Dice"
        Me.btnRollDice.UseVisualStyleBackColor = True
        Me.btnRollDice.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRollDice.Visible = False
        '
        'btnGetCount
        '
        Me.btnGetCount.Name = "btnGetCount"
        Me.btnGetCount.Size = New System.Drawing.Size(80, 28)
        Me.btnGetCount.Text = "At Bat"
        Me.btnGetCount.UseVisualStyleBackColor = True
        Me.btnGetCount.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnGetCount.Visible = False
        '
        'btnBegin
        '
        Me.btnBegin.Name = "btnBegin"
        Me.btnBegin.Size = New System.Drawing.Size(80, 28)
        Me.btnBegin.Text = "Begin Game"
        Me.btnBegin.UseVisualStyleBackColor = True
        Me.btnBegin.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnBegin.Visible = False
        '
        'tblListHolder
        '
        Me.tblListHolder.Controls.Add(Me.lblOffDef, 0, 0)
        Me.tblListHolder.SetColumnSpan(Me.lblOffDef, 11)
        Me.tblListHolder.Controls.Add(Me.lstOStrategy, 0, 1)
        Me.tblListHolder.Controls.Add(Me.lstOStrategy2, 1, 1)
        Me.tblListHolder.Controls.Add(Me.lstOStrategy3, 2, 1)
        Me.tblListHolder.Controls.Add(Me.lstOStrategySteal, 3, 1)
        Me.tblListHolder.Controls.Add(Me.lstDStrategy, 4, 1)
        Me.tblListHolder.Controls.Add(Me.lstDStrategy2, 5, 1)
        Me.tblListHolder.Controls.Add(Me.lstDStrategySteal, 6, 1)
        Me.tblListHolder.Controls.Add(Me.ListBox1, 7, 1)
        Me.tblListHolder.Controls.Add(Me.lstResultNumber, 8, 1)
        Me.tblListHolder.Controls.Add(Me.tblDiceClone, 9, 1)
        Me.tblListHolder.Controls.Add(Me.cboDefender, 10, 1)
        Me.tblListHolder.ColumnCount = 11
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.RowCount = 2
        Me.tblListHolder.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblListHolder.AutoSize = True
        Me.tblListHolder.Name = "tblListHolder"
        '
        'lblOffDef
        '
        Me.lblOffDef.AutoSize = True
        Me.lblOffDef.Name = "lblOffDef"
        Me.lblOffDef.Text = ""
        Me.lblOffDef.Visible = False
        '
        'lstOStrategy
        '
        Me.lstOStrategy.FormattingEnabled = True
        Me.lstOStrategy.Name = "lstOStrategy"
        Me.lstOStrategy.Size = New System.Drawing.Size(140, 95)
        Me.lstOStrategy.Visible = False
        '
        'lstOStrategy2
        '
        Me.lstOStrategy2.FormattingEnabled = True
        Me.lstOStrategy2.Items.AddRange(New Object() {"Advance Runners", "Hold Runners"})
        Me.lstOStrategy2.Name = "lstOStrategy2"
        Me.lstOStrategy2.Size = New System.Drawing.Size(100, 95)
        Me.lstOStrategy2.Visible = False
        '
        'lstOStrategy3
        '
        Me.lstOStrategy3.FormattingEnabled = True
        Me.lstOStrategy3.Items.AddRange(New Object() {"Send Batter", "Hold Batter"})
        Me.lstOStrategy3.Name = "lstOStrategy3"
        Me.lstOStrategy3.Size = New System.Drawing.Size(100, 95)
        Me.lstOStrategy3.Visible = False
        '
        'lstOStrategySteal
        '
        Me.lstOStrategySteal.FormattingEnabled = True
        Me.lstOStrategySteal.Items.AddRange(New Object() {"Steal", "Abort"})
        Me.lstOStrategySteal.Name = "lstOStrategySteal"
        Me.lstOStrategySteal.Size = New System.Drawing.Size(100, 95)
        Me.lstOStrategySteal.Visible = False
        '
        'lstDStrategy
        '
        Me.lstDStrategy.FormattingEnabled = True
        Me.lstDStrategy.Name = "lstDStrategy"
        Me.lstDStrategy.Size = New System.Drawing.Size(140, 95)
        Me.lstDStrategy.Visible = False
        '
        'lstDStrategy2
        '
        Me.lstDStrategy2.FormattingEnabled = True
        Me.lstDStrategy2.Items.AddRange(New Object() {"Throw Through", "Cut Throw"})
        Me.lstDStrategy2.Name = "lstDStrategy2"
        Me.lstDStrategy2.Size = New System.Drawing.Size(100, 95)
        Me.lstDStrategy2.Visible = False
        '
        'lstDStrategySteal
        '
        Me.lstDStrategySteal.FormattingEnabled = True
        Me.lstDStrategySteal.Items.AddRange(New Object() {"Throw", "Throw to 2nd Base", "Cut Throw and Throw Home", "Hold Throw"})
        Me.lstDStrategySteal.Name = "lstDStrategySteal"
        Me.lstDStrategySteal.Size = New System.Drawing.Size(140, 95)
        Me.lstDStrategySteal.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(100, 95)
        '
        'lstResultNumber
        '
        Me.lstResultNumber.FormattingEnabled = True
        Me.lstResultNumber.Name = "lstResultNumber"
        Me.lstResultNumber.Size = New System.Drawing.Size(100, 95)
        Me.lstResultNumber.Visible = False
        '
        'tblDiceClone
        '
        Me.tblDiceClone.Controls.Add(Me.picD10aClone, 0, 0)
        Me.tblDiceClone.Controls.Add(Me.picD10bClone, 1, 0)
        Me.tblDiceClone.Controls.Add(Me.picD20Clone, 2, 0)
        Me.tblDiceClone.Controls.Add(Me.picD6aClone, 3, 0)
        Me.tblDiceClone.Controls.Add(Me.picD6bClone, 4, 0)
        Me.tblDiceClone.ColumnCount = 5
        Me.tblDiceClone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceClone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceClone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceClone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceClone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceClone.RowCount = 1
        Me.tblDiceClone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tblDiceClone.AutoSize = True
        Me.tblDiceClone.Name = "tblDiceClone"
        Me.tblDiceClone.Visible = False
        '
        'picD10aClone
        '
        Me.picD10aClone.Name = "picD10aClone"
        Me.picD10aClone.Size = New System.Drawing.Size(32, 32)
        Me.picD10aClone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD10bClone
        '
        Me.picD10bClone.Name = "picD10bClone"
        Me.picD10bClone.Size = New System.Drawing.Size(32, 32)
        Me.picD10bClone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD20Clone
        '
        Me.picD20Clone.Name = "picD20Clone"
        Me.picD20Clone.Size = New System.Drawing.Size(32, 32)
        Me.picD20Clone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD6aClone
        '
        Me.picD6aClone.Name = "picD6aClone"
        Me.picD6aClone.Size = New System.Drawing.Size(32, 32)
        Me.picD6aClone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'picD6bClone
        '
        Me.picD6bClone.Name = "picD6bClone"
        Me.picD6bClone.Size = New System.Drawing.Size(32, 32)
        Me.picD6bClone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'cboDefender
        '
        Me.cboDefender.FormattingEnabled = True
        Me.cboDefender.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboDefender.Name = "cboDefender"
        Me.cboDefender.Size = New System.Drawing.Size(50, 21)
        Me.cboDefender.Visible = False
        '
        'picFielder1
        '
        Me.picFielder1.Name = "picFielder1"
        Me.picFielder1.Size = New System.Drawing.Size(24, 32)
        Me.picFielder1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder2
        '
        Me.picFielder2.Name = "picFielder2"
        Me.picFielder2.Size = New System.Drawing.Size(24, 32)
        Me.picFielder2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder3
        '
        Me.picFielder3.Name = "picFielder3"
        Me.picFielder3.Size = New System.Drawing.Size(24, 32)
        Me.picFielder3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder4
        '
        Me.picFielder4.Name = "picFielder4"
        Me.picFielder4.Size = New System.Drawing.Size(24, 32)
        Me.picFielder4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder5
        '
        Me.picFielder5.Name = "picFielder5"
        Me.picFielder5.Size = New System.Drawing.Size(24, 32)
        Me.picFielder5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder6
        '
        Me.picFielder6.Name = "picFielder6"
        Me.picFielder6.Size = New System.Drawing.Size(24, 32)
        Me.picFielder6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder7
        '
        Me.picFielder7.Name = "picFielder7"
        Me.picFielder7.Size = New System.Drawing.Size(24, 32)
        Me.picFielder7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder8
        '
        Me.picFielder8.Name = "picFielder8"
        Me.picFielder8.Size = New System.Drawing.Size(24, 32)
        Me.picFielder8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielder9
        '
        Me.picFielder9.Name = "picFielder9"
        Me.picFielder9.Size = New System.Drawing.Size(24, 32)
        Me.picFielder9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'picFielderOverlay
        '
        Me.picFielderOverlay.Name = "picFielderOverlay"
        Me.picFielderOverlay.Size = New System.Drawing.Size(24, 32)
        Me.picFielderOverlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFielderOverlay.Visible = False
        '
        'picBall
        '
        Me.picBall.Name = "picBall"
        Me.picBall.Size = New System.Drawing.Size(10, 10)
        Me.picBall.BackColor = System.Drawing.Color.White
        '
        'lblAdjustments
        '
        Me.lblAdjustments.AutoSize = True
        Me.lblAdjustments.Name = "lblAdjustments"
        Me.lblAdjustments.Text = ""
        '
        'lblFielder3
        '
        Me.lblFielder3.AutoSize = True
        Me.lblFielder3.Name = "lblFielder3"
        Me.lblFielder3.Text = ""
        '
        'lblFielder4
        '
        Me.lblFielder4.AutoSize = True
        Me.lblFielder4.Name = "lblFielder4"
        Me.lblFielder4.Text = ""
        '
        'lblFielder5
        '
        Me.lblFielder5.AutoSize = True
        Me.lblFielder5.Name = "lblFielder5"
        Me.lblFielder5.Text = ""
        '
        'lblFielder6
        '
        Me.lblFielder6.AutoSize = True
        Me.lblFielder6.Name = "lblFielder6"
        Me.lblFielder6.Text = ""
        '
        'picHold
        '
        Me.picHold.Name = "picHold"
        Me.picHold.Size = New System.Drawing.Size(10, 10)
        Me.picHold.BackColor = System.Drawing.Color.Yellow
        Me.picHold.Visible = False
        '
        'picHold2
        '
        Me.picHold2.Name = "picHold2"
        Me.picHold2.Size = New System.Drawing.Size(10, 10)
        Me.picHold2.BackColor = System.Drawing.Color.Yellow
        Me.picHold2.Visible = False
        '
        'picHold3
        '
        Me.picHold3.Name = "picHold3"
        Me.picHold3.Size = New System.Drawing.Size(10, 10)
        Me.picHold3.BackColor = System.Drawing.Color.Yellow
        Me.picHold3.Visible = False
        '
        'pnlRunner1
        '
        Me.pnlRunner1.Controls.Add(Me.lblRunner1, 0, 0)
        Me.pnlRunner1.SetColumnSpan(Me.lblRunner1, 2)
        Me.pnlRunner1.Controls.Add(Me.lblRunnerSpeed1, 0, 1)
        Me.pnlRunner1.Controls.Add(Me.lblRunnerSteal1, 1, 1)
        Me.pnlRunner1.Controls.Add(Me.lblRunner1Err, 0, 2)
        Me.pnlRunner1.Controls.Add(Me.btnRunnerAdvance1, 1, 2)
        Me.pnlRunner1.ColumnCount = 2
        Me.pnlRunner1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlRunner1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlRunner1.RowCount = 3
        Me.pnlRunner1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlRunner1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlRunner1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.pnlRunner1.Name = "pnlRunner1"
        Me.pnlRunner1.BackColor = System.Drawing.Color.Transparent
        Me.pnlRunner1.Size = New System.Drawing.Size(124, 72)
        '
        'lblRunner1
        '
        Me.lblRunner1.AutoSize = False
        Me.lblRunner1.Name = "lblRunner1"
        Me.lblRunner1.Size = New System.Drawing.Size(118, 20)
        Me.lblRunner1.Text = ""
        Me.lblRunner1.BackColor = System.Drawing.Color.White
        Me.lblRunner1.ForeColor = System.Drawing.Color.Black
        Me.lblRunner1.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRunner1.Tag = "1"
        '
        'lblRunnerSpeed1
        '
        Me.lblRunnerSpeed1.AutoSize = False
        Me.lblRunnerSpeed1.Name = "lblRunnerSpeed1"
        Me.lblRunnerSpeed1.Size = New System.Drawing.Size(58, 18)
        Me.lblRunnerSpeed1.Text = ""
        Me.lblRunnerSpeed1.BackColor = System.Drawing.Color.White
        Me.lblRunnerSpeed1.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRunnerSteal1
        '
        Me.lblRunnerSteal1.AutoSize = False
        Me.lblRunnerSteal1.Name = "lblRunnerSteal1"
        Me.lblRunnerSteal1.Size = New System.Drawing.Size(58, 18)
        Me.lblRunnerSteal1.Text = ""
        Me.lblRunnerSteal1.BackColor = System.Drawing.Color.White
        Me.lblRunnerSteal1.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRunner1Err
        '
        Me.lblRunner1Err.AutoSize = False
        Me.lblRunner1Err.Name = "lblRunner1Err"
        Me.lblRunner1Err.Size = New System.Drawing.Size(16, 16)
        Me.lblRunner1Err.Text = ""
        Me.lblRunner1Err.BackColor = System.Drawing.Color.White
        Me.lblRunner1Err.Margin = New System.Windows.Forms.Padding(1)
        '
        'btnRunnerAdvance1
        '
        Me.btnRunnerAdvance1.Name = "btnRunnerAdvance1"
        Me.btnRunnerAdvance1.Size = New System.Drawing.Size(58, 24)
        Me.btnRunnerAdvance1.Text = "Send"
        Me.btnRunnerAdvance1.UseVisualStyleBackColor = True
        Me.btnRunnerAdvance1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRunnerAdvance1.Tag = "1"
        Me.btnRunnerAdvance1.Visible = False
        '
        'pnlRunner2
        '
        Me.pnlRunner2.Controls.Add(Me.lblRunner2, 0, 0)
        Me.pnlRunner2.SetColumnSpan(Me.lblRunner2, 2)
        Me.pnlRunner2.Controls.Add(Me.lblRunnerSpeed2, 0, 1)
        Me.pnlRunner2.Controls.Add(Me.lblRunnerSteal2, 1, 1)
        Me.pnlRunner2.Controls.Add(Me.lblRunner2Err, 0, 2)
        Me.pnlRunner2.Controls.Add(Me.btnRunnerAdvance2, 1, 2)
        Me.pnlRunner2.ColumnCount = 2
        Me.pnlRunner2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlRunner2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlRunner2.RowCount = 3
        Me.pnlRunner2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlRunner2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlRunner2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.pnlRunner2.Name = "pnlRunner2"
        Me.pnlRunner2.BackColor = System.Drawing.Color.Transparent
        Me.pnlRunner2.Size = New System.Drawing.Size(124, 72)
        '
        'lblRunner2
        '
        Me.lblRunner2.AutoSize = False
        Me.lblRunner2.Name = "lblRunner2"
        Me.lblRunner2.Size = New System.Drawing.Size(118, 20)
        Me.lblRunner2.Text = ""
        Me.lblRunner2.BackColor = System.Drawing.Color.White
        Me.lblRunner2.ForeColor = System.Drawing.Color.Black
        Me.lblRunner2.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRunner2.Tag = "2"
        '
        'lblRunnerSpeed2
        '
        Me.lblRunnerSpeed2.AutoSize = False
        Me.lblRunnerSpeed2.Name = "lblRunnerSpeed2"
        Me.lblRunnerSpeed2.Size = New System.Drawing.Size(58, 18)
        Me.lblRunnerSpeed2.Text = ""
        Me.lblRunnerSpeed2.BackColor = System.Drawing.Color.White
        Me.lblRunnerSpeed2.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRunnerSteal2
        '
        Me.lblRunnerSteal2.AutoSize = False
        Me.lblRunnerSteal2.Name = "lblRunnerSteal2"
        Me.lblRunnerSteal2.Size = New System.Drawing.Size(58, 18)
        Me.lblRunnerSteal2.Text = ""
        Me.lblRunnerSteal2.BackColor = System.Drawing.Color.White
        Me.lblRunnerSteal2.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRunner2Err
        '
        Me.lblRunner2Err.AutoSize = False
        Me.lblRunner2Err.Name = "lblRunner2Err"
        Me.lblRunner2Err.Size = New System.Drawing.Size(16, 16)
        Me.lblRunner2Err.Text = ""
        Me.lblRunner2Err.BackColor = System.Drawing.Color.White
        Me.lblRunner2Err.Margin = New System.Windows.Forms.Padding(1)
        '
        'btnRunnerAdvance2
        '
        Me.btnRunnerAdvance2.Name = "btnRunnerAdvance2"
        Me.btnRunnerAdvance2.Size = New System.Drawing.Size(58, 24)
        Me.btnRunnerAdvance2.Text = "Send"
        Me.btnRunnerAdvance2.UseVisualStyleBackColor = True
        Me.btnRunnerAdvance2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRunnerAdvance2.Tag = "2"
        Me.btnRunnerAdvance2.Visible = False
        '
        'pnlRunner3
        '
        Me.pnlRunner3.Controls.Add(Me.lblRunner3, 0, 0)
        Me.pnlRunner3.SetColumnSpan(Me.lblRunner3, 2)
        Me.pnlRunner3.Controls.Add(Me.lblRunnerSpeed3, 0, 1)
        Me.pnlRunner3.Controls.Add(Me.lblRunnerSteal3, 1, 1)
        Me.pnlRunner3.Controls.Add(Me.lblRunner3Err, 0, 2)
        Me.pnlRunner3.Controls.Add(Me.btnRunnerAdvance3, 1, 2)
        Me.pnlRunner3.ColumnCount = 2
        Me.pnlRunner3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlRunner3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.pnlRunner3.RowCount = 3
        Me.pnlRunner3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlRunner3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlRunner3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.pnlRunner3.Name = "pnlRunner3"
        Me.pnlRunner3.BackColor = System.Drawing.Color.Transparent
        Me.pnlRunner3.Size = New System.Drawing.Size(124, 72)
        '
        'lblRunner3
        '
        Me.lblRunner3.AutoSize = False
        Me.lblRunner3.Name = "lblRunner3"
        Me.lblRunner3.Size = New System.Drawing.Size(118, 20)
        Me.lblRunner3.Text = ""
        Me.lblRunner3.BackColor = System.Drawing.Color.White
        Me.lblRunner3.ForeColor = System.Drawing.Color.Black
        Me.lblRunner3.Margin = New System.Windows.Forms.Padding(1)
        Me.lblRunner3.Tag = "3"
        '
        'lblRunnerSpeed3
        '
        Me.lblRunnerSpeed3.AutoSize = False
        Me.lblRunnerSpeed3.Name = "lblRunnerSpeed3"
        Me.lblRunnerSpeed3.Size = New System.Drawing.Size(58, 18)
        Me.lblRunnerSpeed3.Text = ""
        Me.lblRunnerSpeed3.BackColor = System.Drawing.Color.White
        Me.lblRunnerSpeed3.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRunnerSteal3
        '
        Me.lblRunnerSteal3.AutoSize = False
        Me.lblRunnerSteal3.Name = "lblRunnerSteal3"
        Me.lblRunnerSteal3.Size = New System.Drawing.Size(58, 18)
        Me.lblRunnerSteal3.Text = ""
        Me.lblRunnerSteal3.BackColor = System.Drawing.Color.White
        Me.lblRunnerSteal3.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblRunner3Err
        '
        Me.lblRunner3Err.AutoSize = False
        Me.lblRunner3Err.Name = "lblRunner3Err"
        Me.lblRunner3Err.Size = New System.Drawing.Size(16, 16)
        Me.lblRunner3Err.Text = ""
        Me.lblRunner3Err.BackColor = System.Drawing.Color.White
        Me.lblRunner3Err.Margin = New System.Windows.Forms.Padding(1)
        '
        'btnRunnerAdvance3
        '
        Me.btnRunnerAdvance3.Name = "btnRunnerAdvance3"
        Me.btnRunnerAdvance3.Size = New System.Drawing.Size(58, 24)
        Me.btnRunnerAdvance3.Text = "Send"
        Me.btnRunnerAdvance3.UseVisualStyleBackColor = True
        Me.btnRunnerAdvance3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRunnerAdvance3.Tag = "3"
        Me.btnRunnerAdvance3.Visible = False
        '
        'pnlBatterL
        '
        Me.pnlBatterL.Controls.Add(Me.lblBatterL, 0, 0)
        Me.pnlBatterL.Controls.Add(Me.lblBatterLAdjustments, 0, 1)
        Me.pnlBatterL.ColumnCount = 1
        Me.pnlBatterL.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlBatterL.RowCount = 2
        Me.pnlBatterL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlBatterL.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlBatterL.Name = "pnlBatterL"
        Me.pnlBatterL.BackColor = System.Drawing.Color.Transparent
        Me.pnlBatterL.Size = New System.Drawing.Size(140, 48)
        '
        'lblBatterL
        '
        Me.lblBatterL.AutoSize = False
        Me.lblBatterL.Name = "lblBatterL"
        Me.lblBatterL.Size = New System.Drawing.Size(134, 22)
        Me.lblBatterL.Text = ""
        Me.lblBatterL.BackColor = System.Drawing.Color.White
        Me.lblBatterL.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblBatterLAdjustments
        '
        Me.lblBatterLAdjustments.AutoSize = False
        Me.lblBatterLAdjustments.Name = "lblBatterLAdjustments"
        Me.lblBatterLAdjustments.Size = New System.Drawing.Size(134, 20)
        Me.lblBatterLAdjustments.Text = ""
        Me.lblBatterLAdjustments.BackColor = System.Drawing.Color.White
        Me.lblBatterLAdjustments.Margin = New System.Windows.Forms.Padding(1)
        '
        'pnlBatterR
        '
        Me.pnlBatterR.Controls.Add(Me.lblBatterR, 0, 0)
        Me.pnlBatterR.Controls.Add(Me.lblBatterRAdjustments, 0, 1)
        Me.pnlBatterR.ColumnCount = 1
        Me.pnlBatterR.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlBatterR.RowCount = 2
        Me.pnlBatterR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlBatterR.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlBatterR.Name = "pnlBatterR"
        Me.pnlBatterR.BackColor = System.Drawing.Color.Transparent
        Me.pnlBatterR.Size = New System.Drawing.Size(140, 48)
        '
        'lblBatterR
        '
        Me.lblBatterR.AutoSize = False
        Me.lblBatterR.Name = "lblBatterR"
        Me.lblBatterR.Size = New System.Drawing.Size(134, 22)
        Me.lblBatterR.Text = ""
        Me.lblBatterR.BackColor = System.Drawing.Color.White
        Me.lblBatterR.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblBatterRAdjustments
        '
        Me.lblBatterRAdjustments.AutoSize = False
        Me.lblBatterRAdjustments.Name = "lblBatterRAdjustments"
        Me.lblBatterRAdjustments.Size = New System.Drawing.Size(134, 20)
        Me.lblBatterRAdjustments.Text = ""
        Me.lblBatterRAdjustments.BackColor = System.Drawing.Color.White
        Me.lblBatterRAdjustments.Margin = New System.Windows.Forms.Padding(1)
        '
        'pnlPitcher
        '
        Me.pnlPitcher.Controls.Add(Me.lblPitcher, 0, 0)
        Me.pnlPitcher.Controls.Add(Me.lblPitcherAdjustments, 0, 1)
        Me.pnlPitcher.ColumnCount = 1
        Me.pnlPitcher.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlPitcher.RowCount = 2
        Me.pnlPitcher.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlPitcher.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlPitcher.Name = "pnlPitcher"
        Me.pnlPitcher.BackColor = System.Drawing.Color.Transparent
        Me.pnlPitcher.Size = New System.Drawing.Size(140, 48)
        '
        'lblPitcher
        '
        Me.lblPitcher.AutoSize = False
        Me.lblPitcher.Name = "lblPitcher"
        Me.lblPitcher.Size = New System.Drawing.Size(134, 22)
        Me.lblPitcher.Text = ""
        Me.lblPitcher.BackColor = System.Drawing.Color.White
        Me.lblPitcher.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblPitcherAdjustments
        '
        Me.lblPitcherAdjustments.AutoSize = False
        Me.lblPitcherAdjustments.Name = "lblPitcherAdjustments"
        Me.lblPitcherAdjustments.Size = New System.Drawing.Size(134, 20)
        Me.lblPitcherAdjustments.Text = ""
        Me.lblPitcherAdjustments.BackColor = System.Drawing.Color.White
        Me.lblPitcherAdjustments.Margin = New System.Windows.Forms.Padding(1)
        '
        'pnlFielder
        '
        Me.pnlFielder.Controls.Add(Me.lblFielder, 0, 0)
        Me.pnlFielder.Controls.Add(Me.lblFielderAdjustments, 0, 1)
        Me.pnlFielder.ColumnCount = 1
        Me.pnlFielder.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlFielder.RowCount = 2
        Me.pnlFielder.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.pnlFielder.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.pnlFielder.Name = "pnlFielder"
        Me.pnlFielder.BackColor = System.Drawing.Color.Transparent
        Me.pnlFielder.Size = New System.Drawing.Size(140, 48)
        '
        'lblFielder
        '
        Me.lblFielder.AutoSize = False
        Me.lblFielder.Name = "lblFielder"
        Me.lblFielder.Size = New System.Drawing.Size(134, 22)
        Me.lblFielder.Text = ""
        Me.lblFielder.BackColor = System.Drawing.Color.White
        Me.lblFielder.Margin = New System.Windows.Forms.Padding(1)
        '
        'lblFielderAdjustments
        '
        Me.lblFielderAdjustments.AutoSize = False
        Me.lblFielderAdjustments.Name = "lblFielderAdjustments"
        Me.lblFielderAdjustments.Size = New System.Drawing.Size(134, 20)
        Me.lblFielderAdjustments.Text = ""
        Me.lblFielderAdjustments.BackColor = System.Drawing.Color.White
        Me.lblFielderAdjustments.Margin = New System.Windows.Forms.Padding(1)
        '
        'wbPitcher
        '
        Me.wbPitcher.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbPitcher.Name = "wbPitcher"
        '
        'wbHitter
        '
        Me.wbHitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbHitter.Name = "wbHitter"
        '
        'wbFielder
        '
        Me.wbFielder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbFielder.Name = "wbFielder"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnClosePlayerDisplay, Me.tbBtnRaiseLower, Me.ToolStripSeparator2, Me.tbBtnDisplayPlayerP, Me.tbBtnDisplayPlayerH, Me.tbBtnDisplayPlayerF, Me.ToolStripSeparator4, Me.tbBtnTurnOffPlayerView, Me.ToolStripSeparator5})
        Me.ToolStrip3.Name = "ToolStrip3"
        '
        'tbBtnClosePlayerDisplay
        '
        Me.tbBtnClosePlayerDisplay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnClosePlayerDisplay.Name = "tbBtnClosePlayerDisplay"
        Me.tbBtnClosePlayerDisplay.Text = "Close"
        '
        'tbBtnRaiseLower
        '
        Me.tbBtnRaiseLower.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRaiseLower.Name = "tbBtnRaiseLower"
        Me.tbBtnRaiseLower.Text = "Raise/Lower"
        '
        'tbBtnDisplayPlayerP
        '
        Me.tbBtnDisplayPlayerP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDisplayPlayerP.Name = "tbBtnDisplayPlayerP"
        Me.tbBtnDisplayPlayerP.Text = "Pitcher"
        '
        'tbBtnDisplayPlayerH
        '
        Me.tbBtnDisplayPlayerH.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDisplayPlayerH.Name = "tbBtnDisplayPlayerH"
        Me.tbBtnDisplayPlayerH.Text = "Hitter"
        '
        'tbBtnDisplayPlayerF
        '
        Me.tbBtnDisplayPlayerF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDisplayPlayerF.Name = "tbBtnDisplayPlayerF"
        Me.tbBtnDisplayPlayerF.Text = "Fielder"
        '
        'tbBtnTurnOffPlayerView
        '
        Me.tbBtnTurnOffPlayerView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnTurnOffPlayerView.Name = "tbBtnTurnOffPlayerView"
        Me.tbBtnTurnOffPlayerView.Text = "Turn Off"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.Controls.Add(Me.Label20, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.txtProgrammerRN, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Label21, 0, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.txtProgrammerDF, 1, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Label31, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.numProgrammerBall, 1, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Label32, 0, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.numProgrammerStrike, 1, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.Label14, 0, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.txtProgrammerD20z, 1, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.cboPlayType, 1, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.rdoProgrammerBall, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.rdoProgrammerStrike, 2, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.rdoProgrammerNeither, 2, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Button1, 3, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.Button6, 3, 1)
        Me.TableLayoutPanel10.Controls.Add(Me.Button7, 3, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.Button8, 3, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.lblX, 2, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.lblY, 2, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.lblH, 2, 5)
        Me.TableLayoutPanel10.Controls.Add(Me.TextBox1, 0, 7)
        Me.TableLayoutPanel10.SetColumnSpan(Me.TextBox1, 4)
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowCount = 8
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Result number"
        '
        'txtProgrammerRN
        '
        Me.txtProgrammerRN.Name = "txtProgrammerRN"
        Me.txtProgrammerRN.Size = New System.Drawing.Size(60, 20)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Defender"
        '
        'txtProgrammerDF
        '
        Me.txtProgrammerDF.Name = "txtProgrammerDF"
        Me.txtProgrammerDF.Size = New System.Drawing.Size(60, 20)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Balls"
        '
        'numProgrammerBall
        '
        Me.numProgrammerBall.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numProgrammerBall.Name = "numProgrammerBall"
        Me.numProgrammerBall.Size = New System.Drawing.Size(48, 20)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Strikes"
        '
        'numProgrammerStrike
        '
        Me.numProgrammerStrike.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numProgrammerStrike.Name = "numProgrammerStrike"
        Me.numProgrammerStrike.Size = New System.Drawing.Size(48, 20)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Park d20"
        '
        'txtProgrammerD20z
        '
        Me.txtProgrammerD20z.Name = "txtProgrammerD20z"
        Me.txtProgrammerD20z.Size = New System.Drawing.Size(60, 20)
        '
        'cboPlayType
        '
        Me.cboPlayType.FormattingEnabled = True
        Me.cboPlayType.Items.AddRange(New Object() {"", "Pwr", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "vsP", "Prk", "HnR", "BN"})
        Me.cboPlayType.Name = "cboPlayType"
        Me.cboPlayType.Size = New System.Drawing.Size(60, 21)
        '
        'rdoProgrammerBall
        '
        Me.rdoProgrammerBall.AutoSize = True
        Me.rdoProgrammerBall.Name = "rdoProgrammerBall"
        Me.rdoProgrammerBall.Text = "Ball"
        Me.rdoProgrammerBall.UseVisualStyleBackColor = True
        '
        'rdoProgrammerStrike
        '
        Me.rdoProgrammerStrike.AutoSize = True
        Me.rdoProgrammerStrike.Name = "rdoProgrammerStrike"
        Me.rdoProgrammerStrike.Text = "Strike"
        Me.rdoProgrammerStrike.UseVisualStyleBackColor = True
        '
        'rdoProgrammerNeither
        '
        Me.rdoProgrammerNeither.AutoSize = True
        Me.rdoProgrammerNeither.Checked = True
        Me.rdoProgrammerNeither.Name = "rdoProgrammerNeither"
        Me.rdoProgrammerNeither.Text = "Neither"
        Me.rdoProgrammerNeither.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 23)
        Me.Button1.Text = "U"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Tag = "U"
        '
        'Button6
        '
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(40, 23)
        Me.Button6.Text = "D"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Tag = "D"
        '
        'Button7
        '
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(40, 23)
        Me.Button7.Text = "L"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Tag = "L"
        '
        'Button8
        '
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 23)
        Me.Button8.Text = "R"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Tag = "R"
        '
        'lblX
        '
        Me.lblX.AutoSize = True
        Me.lblX.Name = "lblX"
        Me.lblX.Text = "0.5"
        '
        'lblY
        '
        Me.lblY.AutoSize = True
        Me.lblY.Name = "lblY"
        Me.lblY.Text = "0.8"
        '
        'lblH
        '
        Me.lblH.AutoSize = True
        Me.lblH.Name = "lblH"
        Me.lblH.Text = "0"
        '
        'TextBox1
        '
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 40)
        Me.TextBox1.Visible = False
        '
        'cboManual10a
        '
        Me.cboManual10a.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual10a.FormattingEnabled = True
        Me.cboManual10a.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboManual10a.Name = "cboManual10a"
        Me.cboManual10a.Size = New System.Drawing.Size(48, 21)
        '
        'cboManual10b
        '
        Me.cboManual10b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual10b.FormattingEnabled = True
        Me.cboManual10b.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboManual10b.Name = "cboManual10b"
        Me.cboManual10b.Size = New System.Drawing.Size(48, 21)
        '
        'cboManual20
        '
        Me.cboManual20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual20.FormattingEnabled = True
        Me.cboManual20.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cboManual20.Name = "cboManual20"
        Me.cboManual20.Size = New System.Drawing.Size(48, 21)
        '
        'cboManual6a
        '
        Me.cboManual6a.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual6a.FormattingEnabled = True
        Me.cboManual6a.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6"})
        Me.cboManual6a.Name = "cboManual6a"
        Me.cboManual6a.Size = New System.Drawing.Size(48, 21)
        '
        'cboManual6b
        '
        Me.cboManual6b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual6b.FormattingEnabled = True
        Me.cboManual6b.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6"})
        Me.cboManual6b.Name = "cboManual6b"
        Me.cboManual6b.Size = New System.Drawing.Size(48, 21)
        '
        'btnManualOK
        '
        Me.btnManualOK.Name = "btnManualOK"
        Me.btnManualOK.Size = New System.Drawing.Size(40, 23)
        Me.btnManualOK.Text = "OK"
        Me.btnManualOK.UseVisualStyleBackColor = True
    End Sub
End Class
