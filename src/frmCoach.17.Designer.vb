Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        '
        'rdoInfUp4
        '
        Me.rdoInfUp4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfUp4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfUp4.AutoSize = True
        Me.rdoInfUp4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfUp4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfUp4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfUp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfUp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfUp4.Location = New System.Drawing.Point(141, 2)
        Me.rdoInfUp4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfUp4.Name = "rdoInfUp4"
        Me.rdoInfUp4.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfUp4.TabIndex = 19
        Me.rdoInfUp4.Tag = "3"
        Me.rdoInfUp4.Text = "Up 4+"
        Me.rdoInfUp4.UseVisualStyleBackColor = True
        '
        'rdoInfUp23
        '
        Me.rdoInfUp23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfUp23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfUp23.AutoSize = True
        Me.rdoInfUp23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfUp23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfUp23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfUp23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfUp23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfUp23.Location = New System.Drawing.Point(141, 38)
        Me.rdoInfUp23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfUp23.Name = "rdoInfUp23"
        Me.rdoInfUp23.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfUp23.TabIndex = 20
        Me.rdoInfUp23.Tag = "2"
        Me.rdoInfUp23.Text = "Up 2-3"
        Me.rdoInfUp23.UseVisualStyleBackColor = True
        '
        'rdoInfUp1
        '
        Me.rdoInfUp1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfUp1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfUp1.AutoSize = True
        Me.rdoInfUp1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfUp1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfUp1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfUp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfUp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfUp1.Location = New System.Drawing.Point(141, 74)
        Me.rdoInfUp1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfUp1.Name = "rdoInfUp1"
        Me.rdoInfUp1.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfUp1.TabIndex = 21
        Me.rdoInfUp1.Tag = "1"
        Me.rdoInfUp1.Text = "Up 1"
        Me.rdoInfUp1.UseVisualStyleBackColor = True
        '
        'rdoInfTie
        '
        Me.rdoInfTie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfTie.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfTie.AutoSize = True
        Me.rdoInfTie.Checked = True
        Me.rdoInfTie.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfTie.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfTie.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfTie.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfTie.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfTie.Location = New System.Drawing.Point(141, 110)
        Me.rdoInfTie.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfTie.Name = "rdoInfTie"
        Me.rdoInfTie.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfTie.TabIndex = 22
        Me.rdoInfTie.TabStop = True
        Me.rdoInfTie.Tag = "0"
        Me.rdoInfTie.Text = "Tie"
        Me.rdoInfTie.UseVisualStyleBackColor = True
        '
        'rdoInfDn1
        '
        Me.rdoInfDn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfDn1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfDn1.AutoSize = True
        Me.rdoInfDn1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfDn1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfDn1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfDn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfDn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfDn1.Location = New System.Drawing.Point(141, 146)
        Me.rdoInfDn1.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfDn1.Name = "rdoInfDn1"
        Me.rdoInfDn1.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfDn1.TabIndex = 23
        Me.rdoInfDn1.Tag = "4"
        Me.rdoInfDn1.Text = "Dn 1"
        Me.rdoInfDn1.UseVisualStyleBackColor = True
        '
        'rdoInfDn23
        '
        Me.rdoInfDn23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfDn23.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfDn23.AutoSize = True
        Me.rdoInfDn23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfDn23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfDn23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfDn23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfDn23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfDn23.Location = New System.Drawing.Point(141, 182)
        Me.rdoInfDn23.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfDn23.Name = "rdoInfDn23"
        Me.rdoInfDn23.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfDn23.TabIndex = 24
        Me.rdoInfDn23.Tag = "5"
        Me.rdoInfDn23.Text = "Dn 2-3"
        Me.rdoInfDn23.UseVisualStyleBackColor = True
        '
        'rdoInfDn4
        '
        Me.rdoInfDn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoInfDn4.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoInfDn4.AutoSize = True
        Me.rdoInfDn4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gold
        Me.rdoInfDn4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.rdoInfDn4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.rdoInfDn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoInfDn4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInfDn4.Location = New System.Drawing.Point(141, 218)
        Me.rdoInfDn4.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoInfDn4.Name = "rdoInfDn4"
        Me.rdoInfDn4.Size = New System.Drawing.Size(141, 36)
        Me.rdoInfDn4.TabIndex = 25
        Me.rdoInfDn4.Tag = "6"
        Me.rdoInfDn4.Text = "Dn 4+"
        Me.rdoInfDn4.UseVisualStyleBackColor = True
        '
        'trkIn001Up2
        '
        Me.trkIn001Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Up2.LargeChange = 2
        Me.trkIn001Up2.Location = New System.Drawing.Point(709, 43)
        Me.trkIn001Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Up2.Minimum = -10
        Me.trkIn001Up2.Name = "trkIn001Up2"
        Me.trkIn001Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Up2.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.trkIn001Up2, "0")
        '
        'trkIn001Up1
        '
        Me.trkIn001Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Up1.LargeChange = 2
        Me.trkIn001Up1.Location = New System.Drawing.Point(709, 79)
        Me.trkIn001Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Up1.Minimum = -10
        Me.trkIn001Up1.Name = "trkIn001Up1"
        Me.trkIn001Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Up1.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.trkIn001Up1, "0")
        '
        'trkIn001Tie
        '
        Me.trkIn001Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Tie.LargeChange = 2
        Me.trkIn001Tie.Location = New System.Drawing.Point(709, 115)
        Me.trkIn001Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Tie.Minimum = -10
        Me.trkIn001Tie.Name = "trkIn001Tie"
        Me.trkIn001Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Tie.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.trkIn001Tie, "0")
        '
        'trkIn001Dn1
        '
        Me.trkIn001Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Dn1.LargeChange = 2
        Me.trkIn001Dn1.Location = New System.Drawing.Point(709, 151)
        Me.trkIn001Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Dn1.Minimum = -10
        Me.trkIn001Dn1.Name = "trkIn001Dn1"
        Me.trkIn001Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Dn1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.trkIn001Dn1, "0")
        '
        'trkIn001Dn2
        '
        Me.trkIn001Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Dn2.LargeChange = 2
        Me.trkIn001Dn2.Location = New System.Drawing.Point(709, 187)
        Me.trkIn001Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Dn2.Minimum = -10
        Me.trkIn001Dn2.Name = "trkIn001Dn2"
        Me.trkIn001Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Dn2.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.trkIn001Dn2, "0")
        '
        'trkIn001Dn4
        '
        Me.trkIn001Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn001Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn001Dn4.LargeChange = 2
        Me.trkIn001Dn4.Location = New System.Drawing.Point(709, 223)
        Me.trkIn001Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn001Dn4.Minimum = -10
        Me.trkIn001Dn4.Name = "trkIn001Dn4"
        Me.trkIn001Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn001Dn4.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.trkIn001Dn4, "0")
        '
        'Label94
        '
        Me.Label94.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Red
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Location = New System.Drawing.Point(846, 2)
        Me.Label94.Margin = New System.Windows.Forms.Padding(0)
        Me.Label94.Name = "Label94"
        Me.TableLayoutPanel46.SetRowSpan(Me.Label94, 7)
        Me.Label94.Size = New System.Drawing.Size(141, 252)
        Me.Label94.TabIndex = 32
        Me.Label94.Text = "X"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkIn011Up4
        '
        Me.trkIn011Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Up4.LargeChange = 2
        Me.trkIn011Up4.Location = New System.Drawing.Point(1132, 7)
        Me.trkIn011Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Up4.Minimum = -10
        Me.trkIn011Up4.Name = "trkIn011Up4"
        Me.trkIn011Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Up4.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.trkIn011Up4, "0")
        '
        'trkIn011Up2
        '
        Me.trkIn011Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Up2.LargeChange = 2
        Me.trkIn011Up2.Location = New System.Drawing.Point(1132, 43)
        Me.trkIn011Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Up2.Minimum = -10
        Me.trkIn011Up2.Name = "trkIn011Up2"
        Me.trkIn011Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Up2.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.trkIn011Up2, "0")
        '
        'trkIn011Up1
        '
        Me.trkIn011Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Up1.LargeChange = 2
        Me.trkIn011Up1.Location = New System.Drawing.Point(1132, 79)
        Me.trkIn011Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Up1.Minimum = -10
        Me.trkIn011Up1.Name = "trkIn011Up1"
        Me.trkIn011Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Up1.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.trkIn011Up1, "0")
        '
        'trkIn011Tie
        '
        Me.trkIn011Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Tie.LargeChange = 2
        Me.trkIn011Tie.Location = New System.Drawing.Point(1132, 115)
        Me.trkIn011Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Tie.Minimum = -10
        Me.trkIn011Tie.Name = "trkIn011Tie"
        Me.trkIn011Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Tie.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.trkIn011Tie, "0")
        '
        'trkIn011Dn1
        '
        Me.trkIn011Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Dn1.LargeChange = 2
        Me.trkIn011Dn1.Location = New System.Drawing.Point(1132, 151)
        Me.trkIn011Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Dn1.Minimum = -10
        Me.trkIn011Dn1.Name = "trkIn011Dn1"
        Me.trkIn011Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Dn1.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.trkIn011Dn1, "0")
        '
        'trkIn011Dn2
        '
        Me.trkIn011Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Dn2.LargeChange = 2
        Me.trkIn011Dn2.Location = New System.Drawing.Point(1132, 187)
        Me.trkIn011Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Dn2.Minimum = -10
        Me.trkIn011Dn2.Name = "trkIn011Dn2"
        Me.trkIn011Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Dn2.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.trkIn011Dn2, "0")
        '
        'trkIn011Dn4
        '
        Me.trkIn011Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn011Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn011Dn4.LargeChange = 2
        Me.trkIn011Dn4.Location = New System.Drawing.Point(1132, 223)
        Me.trkIn011Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn011Dn4.Minimum = -10
        Me.trkIn011Dn4.Name = "trkIn011Dn4"
        Me.trkIn011Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn011Dn4.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.trkIn011Dn4, "0")
        '
        'trkIn111Up4
        '
        Me.trkIn111Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Up4.LargeChange = 2
        Me.trkIn111Up4.Location = New System.Drawing.Point(1273, 7)
        Me.trkIn111Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Up4.Minimum = -10
        Me.trkIn111Up4.Name = "trkIn111Up4"
        Me.trkIn111Up4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Up4.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.trkIn111Up4, "0")
        '
        'trkIn111Up2
        '
        Me.trkIn111Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Up2.LargeChange = 2
        Me.trkIn111Up2.Location = New System.Drawing.Point(1273, 43)
        Me.trkIn111Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Up2.Minimum = -10
        Me.trkIn111Up2.Name = "trkIn111Up2"
        Me.trkIn111Up2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Up2.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.trkIn111Up2, "0")
        '
        'trkIn111Up1
        '
        Me.trkIn111Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Up1.LargeChange = 2
        Me.trkIn111Up1.Location = New System.Drawing.Point(1273, 79)
        Me.trkIn111Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Up1.Minimum = -10
        Me.trkIn111Up1.Name = "trkIn111Up1"
        Me.trkIn111Up1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Up1.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.trkIn111Up1, "0")
        '
        'trkIn111Tie
        '
        Me.trkIn111Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Tie.LargeChange = 2
        Me.trkIn111Tie.Location = New System.Drawing.Point(1273, 115)
        Me.trkIn111Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Tie.Minimum = -10
        Me.trkIn111Tie.Name = "trkIn111Tie"
        Me.trkIn111Tie.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Tie.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.trkIn111Tie, "0")
        '
        'trkIn111Dn1
        '
        Me.trkIn111Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Dn1.LargeChange = 2
        Me.trkIn111Dn1.Location = New System.Drawing.Point(1273, 151)
        Me.trkIn111Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Dn1.Minimum = -10
        Me.trkIn111Dn1.Name = "trkIn111Dn1"
        Me.trkIn111Dn1.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Dn1.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.trkIn111Dn1, "0")
        '
        'trkIn111Dn2
        '
        Me.trkIn111Dn2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Dn2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Dn2.LargeChange = 2
        Me.trkIn111Dn2.Location = New System.Drawing.Point(1273, 187)
        Me.trkIn111Dn2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Dn2.Minimum = -10
        Me.trkIn111Dn2.Name = "trkIn111Dn2"
        Me.trkIn111Dn2.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Dn2.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.trkIn111Dn2, "0")
        '
        'trkIn111Dn4
        '
        Me.trkIn111Dn4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkIn111Dn4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkIn111Dn4.LargeChange = 2
        Me.trkIn111Dn4.Location = New System.Drawing.Point(1273, 223)
        Me.trkIn111Dn4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkIn111Dn4.Minimum = -10
        Me.trkIn111Dn4.Name = "trkIn111Dn4"
        Me.trkIn111Dn4.Size = New System.Drawing.Size(133, 27)
        Me.trkIn111Dn4.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.trkIn111Dn4, "0")
        '
        'PictureBox32
        '
        Me.PictureBox32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox32.Location = New System.Drawing.Point(1277, 8)
        Me.PictureBox32.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox32.TabIndex = 8
        Me.PictureBox32.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox32, "Bases Loaded")
        '
        'PictureBox31
        '
        Me.PictureBox31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox31.Location = New System.Drawing.Point(1136, 8)
        Me.PictureBox31.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox31.TabIndex = 7
        Me.PictureBox31.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox31, "Runners on 2nd and 3rd")
        '
        'PictureBox30
        '
        Me.PictureBox30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox30.Location = New System.Drawing.Point(995, 8)
        Me.PictureBox30.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox30.TabIndex = 6
        Me.PictureBox30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox30, "Runners on 1st and 3rd")
        '
        'PictureBox29
        '
        Me.PictureBox29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox29.Location = New System.Drawing.Point(854, 8)
        Me.PictureBox29.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox29.TabIndex = 5
        Me.PictureBox29.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox29, "Runners on 1st and 2nd")
        '
        'PictureBox28
        '
        Me.PictureBox28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox28.Location = New System.Drawing.Point(713, 8)
        Me.PictureBox28.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox28.TabIndex = 4
        Me.PictureBox28.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox28, "Runner on 3rd")
        '
        'PictureBox27
        '
        Me.PictureBox27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox27.Location = New System.Drawing.Point(572, 8)
        Me.PictureBox27.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox27.TabIndex = 3
        Me.PictureBox27.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox27, "Runner on 2nd")
        '
        'PictureBox26
        '
        Me.PictureBox26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox26.Location = New System.Drawing.Point(431, 8)
        Me.PictureBox26.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox26.TabIndex = 2
        Me.PictureBox26.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox26, "Runner on 1st")
        '
        'PictureBox25
        '
        Me.PictureBox25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox25.Location = New System.Drawing.Point(290, 8)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox25.TabIndex = 1
        Me.PictureBox25.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox25, "Bases Empty")
        '
        'Label92
        '
        Me.Label92.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel43.SetColumnSpan(Me.Label92, 2)
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.White
        Me.Label92.Location = New System.Drawing.Point(8, 8)
        Me.Label92.Margin = New System.Windows.Forms.Padding(0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(282, 66)
        Me.Label92.TabIndex = 10
        Me.Label92.Text = "Infield In"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLgInfAvg
        '
        Me.lblLgInfAvg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLgInfAvg.AutoSize = True
        Me.lblLgInfAvg.BackColor = System.Drawing.Color.Gold
        Me.TableLayoutPanel43.SetColumnSpan(Me.lblLgInfAvg, 2)
        Me.lblLgInfAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLgInfAvg.ForeColor = System.Drawing.Color.Black
        Me.lblLgInfAvg.Location = New System.Drawing.Point(8, 338)
        Me.lblLgInfAvg.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLgInfAvg.Name = "lblLgInfAvg"
        Me.lblLgInfAvg.Size = New System.Drawing.Size(282, 66)
        Me.lblLgInfAvg.TabIndex = 11
        Me.lblLgInfAvg.Text = "League Avg/1000:"
        Me.lblLgInfAvg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLgInf001
        '
        Me.txtLgInf001.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgInf001.Location = New System.Drawing.Point(716, 342)
        Me.txtLgInf001.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgInf001.Name = "txtLgInf001"
        Me.txtLgInf001.Size = New System.Drawing.Size(135, 35)
        Me.txtLgInf001.TabIndex = 12
        Me.txtLgInf001.Text = "0"
        Me.txtLgInf001.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgInf101
        '
        Me.txtLgInf101.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgInf101.Location = New System.Drawing.Point(998, 342)
        Me.txtLgInf101.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgInf101.Name = "txtLgInf101"
        Me.txtLgInf101.Size = New System.Drawing.Size(135, 35)
        Me.txtLgInf101.TabIndex = 13
        Me.txtLgInf101.Text = "0"
        Me.txtLgInf101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgInf011
        '
        Me.txtLgInf011.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgInf011.Location = New System.Drawing.Point(1139, 342)
        Me.txtLgInf011.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgInf011.Name = "txtLgInf011"
        Me.txtLgInf011.Size = New System.Drawing.Size(135, 35)
        Me.txtLgInf011.TabIndex = 14
        Me.txtLgInf011.Text = "0"
        Me.txtLgInf011.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgInf111
        '
        Me.txtLgInf111.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgInf111.Location = New System.Drawing.Point(1280, 342)
        Me.txtLgInf111.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgInf111.Name = "txtLgInf111"
        Me.txtLgInf111.Size = New System.Drawing.Size(135, 35)
        Me.txtLgInf111.TabIndex = 15
        Me.txtLgInf111.Text = "0"
        Me.txtLgInf111.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel44)
        Me.TabPage5.Location = New System.Drawing.Point(4, 38)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage5.Size = New System.Drawing.Size(1436, 684)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Pitching"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel44
        '
        Me.TableLayoutPanel44.ColumnCount = 12
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel44.Controls.Add(Me.Label114, 1, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox37, 3, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox38, 4, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox39, 5, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox35, 6, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox36, 7, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox33, 8, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox34, 9, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.PictureBox40, 10, 1)
        Me.TableLayoutPanel44.Controls.Add(Me.Label44, 1, 2)
        Me.TableLayoutPanel44.Controls.Add(Me.TableLayoutPanel51, 3, 2)
        Me.TableLayoutPanel44.Controls.Add(Me.Label115, 1, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB000, 3, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB100, 4, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB010, 5, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB001, 6, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB110, 7, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB101, 8, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB011, 9, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.txtLgIBB111, 10, 3)
        Me.TableLayoutPanel44.Controls.Add(Me.Label83, 2, 4)
        Me.TableLayoutPanel44.Controls.Add(Me.Label98, 7, 4)
        Me.TableLayoutPanel44.Controls.Add(Me.numPullStarterRuns, 2, 5)
        Me.TableLayoutPanel44.Controls.Add(Me.Label93, 3, 5)
        Me.TableLayoutPanel44.Controls.Add(Me.Panel1, 8, 5)
        Me.TableLayoutPanel44.Controls.Add(Me.numPullStarterPitches, 2, 6)
        Me.TableLayoutPanel44.Controls.Add(Me.Label97, 3, 6)
        Me.TableLayoutPanel44.Controls.Add(Me.chkPullStarter9th, 3, 7)
        Me.TableLayoutPanel44.Controls.Add(Me.Label99, 2, 8)
        Me.TableLayoutPanel44.Controls.Add(Me.Label46, 7, 8)
        Me.TableLayoutPanel44.Controls.Add(Me.chkPullStarterIgnoreShutout, 3, 9)
        Me.TableLayoutPanel44.Controls.Add(Me.numStartingPitchersInRotation, 8, 9)
        Me.TableLayoutPanel44.Controls.Add(Me.chkPullStarterIgnoreNoHitter, 3, 10)
        Me.TableLayoutPanel44.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel44.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel44.Name = "TableLayoutPanel44"
        Me.TableLayoutPanel44.RowCount = 12
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel44.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel44.Size = New System.Drawing.Size(1428, 674)
        Me.TableLayoutPanel44.TabIndex = 0
        '
        'PictureBox37
        '
        Me.PictureBox37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox37.Location = New System.Drawing.Point(290, 8)
        Me.PictureBox37.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox37.TabIndex = 19
        Me.PictureBox37.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox37, "Bases Empty")
        '
        'PictureBox38
        '
        Me.PictureBox38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox38.Location = New System.Drawing.Point(431, 8)
        Me.PictureBox38.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox38.TabIndex = 20
        Me.PictureBox38.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox38, "Runner on 1st")
        '
        'PictureBox39
        '
        Me.PictureBox39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox39.Location = New System.Drawing.Point(572, 8)
        Me.PictureBox39.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox39.TabIndex = 21
        Me.PictureBox39.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox39, "Runner on 2nd")
        '
        'PictureBox35
        '
        Me.PictureBox35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox35.Location = New System.Drawing.Point(713, 8)
        Me.PictureBox35.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox35.TabIndex = 22
        Me.PictureBox35.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox35, "Runner on 3rd")
        '
        'PictureBox33
        '
        Me.PictureBox33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox33.Location = New System.Drawing.Point(995, 8)
        Me.PictureBox33.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox33.TabIndex = 24
        Me.PictureBox33.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox33, "Runners on 1st and 3rd")
        '
        'PictureBox40
        '
        Me.PictureBox40.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox40.Location = New System.Drawing.Point(1277, 8)
        Me.PictureBox40.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(141, 65)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox40.TabIndex = 26
        Me.PictureBox40.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox40, "Bases Loaded")
        '
        'chkPullStarterIgnoreShutout
        '
        Me.chkPullStarterIgnoreShutout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPullStarterIgnoreShutout.AutoSize = True
        Me.TableLayoutPanel44.SetColumnSpan(Me.chkPullStarterIgnoreShutout, 3)
        Me.chkPullStarterIgnoreShutout.Location = New System.Drawing.Point(293, 538)
        Me.chkPullStarterIgnoreShutout.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkPullStarterIgnoreShutout.Name = "chkPullStarterIgnoreShutout"
        Me.chkPullStarterIgnoreShutout.Size = New System.Drawing.Size(417, 62)
        Me.chkPullStarterIgnoreShutout.TabIndex = 9
        Me.chkPullStarterIgnoreShutout.Text = "Pitching shutout"
        Me.chkPullStarterIgnoreShutout.UseVisualStyleBackColor = True
        '
        'chkPullStarterIgnoreNoHitter
        '
        Me.chkPullStarterIgnoreNoHitter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkPullStarterIgnoreNoHitter.AutoSize = True
        Me.TableLayoutPanel44.SetColumnSpan(Me.chkPullStarterIgnoreNoHitter, 3)
        Me.chkPullStarterIgnoreNoHitter.Location = New System.Drawing.Point(293, 604)
        Me.chkPullStarterIgnoreNoHitter.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
    End Sub

End Class
