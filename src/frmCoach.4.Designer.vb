Partial Class frmCoach
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'rdoBntUp4
        '
        Me.rdoBntUp4.TabIndex = 67
        Me.rdoBntUp4.Tag = "3"
        Me.rdoBntUp4.Text = "Up 4+"
        Me.rdoBntUp4.UseVisualStyleBackColor = True
        '
        'trkBunt0Outs110Dn1
        '
        Me.trkBunt0Outs110Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Dn1.LargeChange = 2
        Me.trkBunt0Outs110Dn1.Location = New System.Drawing.Point(850, 151)
        Me.trkBunt0Outs110Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Dn1.Minimum = -10
        Me.trkBunt0Outs110Dn1.Name = "trkBunt0Outs110Dn1"
        Me.trkBunt0Outs110Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Dn1.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Dn1, "0")
        '
        'trkBunt0Outs001Dn1
        '
        Me.trkBunt0Outs001Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Dn1.LargeChange = 2
        Me.trkBunt0Outs001Dn1.Location = New System.Drawing.Point(709, 151)
        Me.trkBunt0Outs001Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Dn1.Minimum = -10
        Me.trkBunt0Outs001Dn1.Name = "trkBunt0Outs001Dn1"
        Me.trkBunt0Outs001Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Dn1.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Dn1, "0")
        '
        'trkBunt0Outs010Dn1
        '
        Me.trkBunt0Outs010Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Dn1.LargeChange = 2
        Me.trkBunt0Outs010Dn1.Location = New System.Drawing.Point(568, 151)
        Me.trkBunt0Outs010Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Dn1.Minimum = -10
        Me.trkBunt0Outs010Dn1.Name = "trkBunt0Outs010Dn1"
        Me.trkBunt0Outs010Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Dn1.TabIndex = 40
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Dn1, "0")
        '
        'trkBunt0Outs100Dn1
        '
        Me.trkBunt0Outs100Dn1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Dn1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Dn1.LargeChange = 2
        Me.trkBunt0Outs100Dn1.Location = New System.Drawing.Point(427, 151)
        Me.trkBunt0Outs100Dn1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Dn1.Minimum = -10
        Me.trkBunt0Outs100Dn1.Name = "trkBunt0Outs100Dn1"
        Me.trkBunt0Outs100Dn1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Dn1.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Dn1, "0")
        '
        'trkBunt0Outs111Tie
        '
        Me.trkBunt0Outs111Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Tie.LargeChange = 2
        Me.trkBunt0Outs111Tie.Location = New System.Drawing.Point(1273, 115)
        Me.trkBunt0Outs111Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Tie.Minimum = -10
        Me.trkBunt0Outs111Tie.Name = "trkBunt0Outs111Tie"
        Me.trkBunt0Outs111Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Tie.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Tie, "0")
        '
        'trkBunt0Outs011Tie
        '
        Me.trkBunt0Outs011Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Tie.LargeChange = 2
        Me.trkBunt0Outs011Tie.Location = New System.Drawing.Point(1132, 115)
        Me.trkBunt0Outs011Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Tie.Minimum = -10
        Me.trkBunt0Outs011Tie.Name = "trkBunt0Outs011Tie"
        Me.trkBunt0Outs011Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Tie.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Tie, "0")
        '
        'trkBunt0Outs101Tie
        '
        Me.trkBunt0Outs101Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Tie.LargeChange = 2
        Me.trkBunt0Outs101Tie.Location = New System.Drawing.Point(991, 115)
        Me.trkBunt0Outs101Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Tie.Minimum = -10
        Me.trkBunt0Outs101Tie.Name = "trkBunt0Outs101Tie"
        Me.trkBunt0Outs101Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Tie.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Tie, "0")
        '
        'trkBunt0Outs110Tie
        '
        Me.trkBunt0Outs110Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Tie.LargeChange = 2
        Me.trkBunt0Outs110Tie.Location = New System.Drawing.Point(850, 115)
        Me.trkBunt0Outs110Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Tie.Minimum = -10
        Me.trkBunt0Outs110Tie.Name = "trkBunt0Outs110Tie"
        Me.trkBunt0Outs110Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Tie.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Tie, "0")
        '
        'trkBunt0Outs001Tie
        '
        Me.trkBunt0Outs001Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Tie.LargeChange = 2
        Me.trkBunt0Outs001Tie.Location = New System.Drawing.Point(709, 115)
        Me.trkBunt0Outs001Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Tie.Minimum = -10
        Me.trkBunt0Outs001Tie.Name = "trkBunt0Outs001Tie"
        Me.trkBunt0Outs001Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Tie.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Tie, "0")
        '
        'trkBunt0Outs010Tie
        '
        Me.trkBunt0Outs010Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Tie.LargeChange = 2
        Me.trkBunt0Outs010Tie.Location = New System.Drawing.Point(568, 115)
        Me.trkBunt0Outs010Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Tie.Minimum = -10
        Me.trkBunt0Outs010Tie.Name = "trkBunt0Outs010Tie"
        Me.trkBunt0Outs010Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Tie.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Tie, "0")
        '
        'trkBunt0Outs100Tie
        '
        Me.trkBunt0Outs100Tie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Tie.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Tie.LargeChange = 2
        Me.trkBunt0Outs100Tie.Location = New System.Drawing.Point(427, 115)
        Me.trkBunt0Outs100Tie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Tie.Minimum = -10
        Me.trkBunt0Outs100Tie.Name = "trkBunt0Outs100Tie"
        Me.trkBunt0Outs100Tie.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Tie.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Tie, "0")
        '
        'trkBunt0Outs111Up1
        '
        Me.trkBunt0Outs111Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Up1.LargeChange = 2
        Me.trkBunt0Outs111Up1.Location = New System.Drawing.Point(1273, 79)
        Me.trkBunt0Outs111Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Up1.Minimum = -10
        Me.trkBunt0Outs111Up1.Name = "trkBunt0Outs111Up1"
        Me.trkBunt0Outs111Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Up1.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Up1, "0")
        '
        'trkBunt0Outs011Up1
        '
        Me.trkBunt0Outs011Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Up1.LargeChange = 2
        Me.trkBunt0Outs011Up1.Location = New System.Drawing.Point(1132, 79)
        Me.trkBunt0Outs011Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Up1.Minimum = -10
        Me.trkBunt0Outs011Up1.Name = "trkBunt0Outs011Up1"
        Me.trkBunt0Outs011Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Up1.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Up1, "0")
        '
        'trkBunt0Outs101Up1
        '
        Me.trkBunt0Outs101Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Up1.LargeChange = 2
        Me.trkBunt0Outs101Up1.Location = New System.Drawing.Point(991, 79)
        Me.trkBunt0Outs101Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Up1.Minimum = -10
        Me.trkBunt0Outs101Up1.Name = "trkBunt0Outs101Up1"
        Me.trkBunt0Outs101Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Up1.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Up1, "0")
        '
        'trkBunt0Outs110Up1
        '
        Me.trkBunt0Outs110Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Up1.LargeChange = 2
        Me.trkBunt0Outs110Up1.Location = New System.Drawing.Point(850, 79)
        Me.trkBunt0Outs110Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Up1.Minimum = -10
        Me.trkBunt0Outs110Up1.Name = "trkBunt0Outs110Up1"
        Me.trkBunt0Outs110Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Up1.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Up1, "0")
        '
        'trkBunt0Outs001Up1
        '
        Me.trkBunt0Outs001Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Up1.LargeChange = 2
        Me.trkBunt0Outs001Up1.Location = New System.Drawing.Point(709, 79)
        Me.trkBunt0Outs001Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Up1.Minimum = -10
        Me.trkBunt0Outs001Up1.Name = "trkBunt0Outs001Up1"
        Me.trkBunt0Outs001Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Up1.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Up1, "0")
        '
        'trkBunt0Outs010Up1
        '
        Me.trkBunt0Outs010Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Up1.LargeChange = 2
        Me.trkBunt0Outs010Up1.Location = New System.Drawing.Point(568, 79)
        Me.trkBunt0Outs010Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Up1.Minimum = -10
        Me.trkBunt0Outs010Up1.Name = "trkBunt0Outs010Up1"
        Me.trkBunt0Outs010Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Up1.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Up1, "0")
        '
        'trkBunt0Outs100Up1
        '
        Me.trkBunt0Outs100Up1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Up1.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Up1.LargeChange = 2
        Me.trkBunt0Outs100Up1.Location = New System.Drawing.Point(427, 79)
        Me.trkBunt0Outs100Up1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Up1.Minimum = -10
        Me.trkBunt0Outs100Up1.Name = "trkBunt0Outs100Up1"
        Me.trkBunt0Outs100Up1.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Up1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Up1, "0")
        '
        'trkBunt0Outs111Up2
        '
        Me.trkBunt0Outs111Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Up2.LargeChange = 2
        Me.trkBunt0Outs111Up2.Location = New System.Drawing.Point(1273, 43)
        Me.trkBunt0Outs111Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Up2.Minimum = -10
        Me.trkBunt0Outs111Up2.Name = "trkBunt0Outs111Up2"
        Me.trkBunt0Outs111Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Up2.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Up2, "0")
        '
        'trkBunt0Outs011Up2
        '
        Me.trkBunt0Outs011Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Up2.LargeChange = 2
        Me.trkBunt0Outs011Up2.Location = New System.Drawing.Point(1132, 43)
        Me.trkBunt0Outs011Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Up2.Minimum = -10
        Me.trkBunt0Outs011Up2.Name = "trkBunt0Outs011Up2"
        Me.trkBunt0Outs011Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Up2.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Up2, "0")
        '
        'trkBunt0Outs101Up2
        '
        Me.trkBunt0Outs101Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Up2.LargeChange = 2
        Me.trkBunt0Outs101Up2.Location = New System.Drawing.Point(991, 43)
        Me.trkBunt0Outs101Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Up2.Minimum = -10
        Me.trkBunt0Outs101Up2.Name = "trkBunt0Outs101Up2"
        Me.trkBunt0Outs101Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Up2.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Up2, "0")
        '
        'trkBunt0Outs110Up2
        '
        Me.trkBunt0Outs110Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Up2.LargeChange = 2
        Me.trkBunt0Outs110Up2.Location = New System.Drawing.Point(850, 43)
        Me.trkBunt0Outs110Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Up2.Minimum = -10
        Me.trkBunt0Outs110Up2.Name = "trkBunt0Outs110Up2"
        Me.trkBunt0Outs110Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Up2.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Up2, "0")
        '
        'trkBunt0Outs001Up2
        '
        Me.trkBunt0Outs001Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Up2.LargeChange = 2
        Me.trkBunt0Outs001Up2.Location = New System.Drawing.Point(709, 43)
        Me.trkBunt0Outs001Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Up2.Minimum = -10
        Me.trkBunt0Outs001Up2.Name = "trkBunt0Outs001Up2"
        Me.trkBunt0Outs001Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Up2.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Up2, "0")
        '
        'trkBunt0Outs010Up2
        '
        Me.trkBunt0Outs010Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Up2.LargeChange = 2
        Me.trkBunt0Outs010Up2.Location = New System.Drawing.Point(568, 43)
        Me.trkBunt0Outs010Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Up2.Minimum = -10
        Me.trkBunt0Outs010Up2.Name = "trkBunt0Outs010Up2"
        Me.trkBunt0Outs010Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Up2.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Up2, "0")
        '
        'trkBunt0Outs100Up2
        '
        Me.trkBunt0Outs100Up2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Up2.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Up2.LargeChange = 2
        Me.trkBunt0Outs100Up2.Location = New System.Drawing.Point(427, 43)
        Me.trkBunt0Outs100Up2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Up2.Minimum = -10
        Me.trkBunt0Outs100Up2.Name = "trkBunt0Outs100Up2"
        Me.trkBunt0Outs100Up2.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Up2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Up2, "0")
        '
        'trkBunt0Outs111Up4
        '
        Me.trkBunt0Outs111Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs111Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs111Up4.LargeChange = 2
        Me.trkBunt0Outs111Up4.Location = New System.Drawing.Point(1273, 7)
        Me.trkBunt0Outs111Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs111Up4.Minimum = -10
        Me.trkBunt0Outs111Up4.Name = "trkBunt0Outs111Up4"
        Me.trkBunt0Outs111Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs111Up4.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs111Up4, "0")
        '
        'trkBunt0Outs011Up4
        '
        Me.trkBunt0Outs011Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs011Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs011Up4.LargeChange = 2
        Me.trkBunt0Outs011Up4.Location = New System.Drawing.Point(1132, 7)
        Me.trkBunt0Outs011Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs011Up4.Minimum = -10
        Me.trkBunt0Outs011Up4.Name = "trkBunt0Outs011Up4"
        Me.trkBunt0Outs011Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs011Up4.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs011Up4, "0")
        '
        'trkBunt0Outs101Up4
        '
        Me.trkBunt0Outs101Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs101Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs101Up4.LargeChange = 2
        Me.trkBunt0Outs101Up4.Location = New System.Drawing.Point(991, 7)
        Me.trkBunt0Outs101Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs101Up4.Minimum = -10
        Me.trkBunt0Outs101Up4.Name = "trkBunt0Outs101Up4"
        Me.trkBunt0Outs101Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs101Up4.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs101Up4, "0")
        '
        'trkBunt0Outs110Up4
        '
        Me.trkBunt0Outs110Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs110Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs110Up4.LargeChange = 2
        Me.trkBunt0Outs110Up4.Location = New System.Drawing.Point(850, 7)
        Me.trkBunt0Outs110Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs110Up4.Minimum = -10
        Me.trkBunt0Outs110Up4.Name = "trkBunt0Outs110Up4"
        Me.trkBunt0Outs110Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs110Up4.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs110Up4, "0")
        '
        'trkBunt0Outs001Up4
        '
        Me.trkBunt0Outs001Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs001Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs001Up4.LargeChange = 2
        Me.trkBunt0Outs001Up4.Location = New System.Drawing.Point(709, 7)
        Me.trkBunt0Outs001Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs001Up4.Minimum = -10
        Me.trkBunt0Outs001Up4.Name = "trkBunt0Outs001Up4"
        Me.trkBunt0Outs001Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs001Up4.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs001Up4, "0")
        '
        'trkBunt0Outs010Up4
        '
        Me.trkBunt0Outs010Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs010Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs010Up4.LargeChange = 2
        Me.trkBunt0Outs010Up4.Location = New System.Drawing.Point(568, 7)
        Me.trkBunt0Outs010Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs010Up4.Minimum = -10
        Me.trkBunt0Outs010Up4.Name = "trkBunt0Outs010Up4"
        Me.trkBunt0Outs010Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs010Up4.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs010Up4, "0")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Red
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(282, 2)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.TableLayoutPanel2.SetRowSpan(Me.Label9, 7)
        Me.Label9.Size = New System.Drawing.Size(141, 252)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "X"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'trkBunt0Outs100Up4
        '
        Me.trkBunt0Outs100Up4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBunt0Outs100Up4.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBunt0Outs100Up4.LargeChange = 2
        Me.trkBunt0Outs100Up4.Location = New System.Drawing.Point(427, 7)
        Me.trkBunt0Outs100Up4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBunt0Outs100Up4.Minimum = -10
        Me.trkBunt0Outs100Up4.Name = "trkBunt0Outs100Up4"
        Me.trkBunt0Outs100Up4.Size = New System.Drawing.Size(133, 26)
        Me.trkBunt0Outs100Up4.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.trkBunt0Outs100Up4, "0")
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label10, 2)
        Me.Label10.Location = New System.Drawing.Point(12, 398)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(274, 65)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Inning to Bunt"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label10, "This slider indicates when a manager will most likely begin calling for bunts.")
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(435, 398)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 65)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "or later"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.trkInningToBunt0Outs, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(290, 398)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel3.TabIndex = 62
        '
        'trkInningToBunt0Outs
        '
        Me.trkInningToBunt0Outs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkInningToBunt0Outs.BackColor = System.Drawing.Color.Indigo
        Me.trkInningToBunt0Outs.LargeChange = 2
        Me.trkInningToBunt0Outs.Location = New System.Drawing.Point(4, 21)
        Me.trkInningToBunt0Outs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkInningToBunt0Outs.Maximum = 9
        Me.trkInningToBunt0Outs.Minimum = 1
        Me.trkInningToBunt0Outs.Name = "trkInningToBunt0Outs"
        Me.trkInningToBunt0Outs.Size = New System.Drawing.Size(133, 22)
        Me.trkInningToBunt0Outs.TabIndex = 60
        Me.trkInningToBunt0Outs.Value = 1
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Location = New System.Drawing.Point(12, 463)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(274, 65)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Bunt with 1 Out"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label12, "This slider controls the frequency of bunting with 1 out.")
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.trkBuntW1Out, 0, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(290, 463)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel4.TabIndex = 64
        '
        'trkBuntW1Out
        '
        Me.trkBuntW1Out.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBuntW1Out.BackColor = System.Drawing.Color.DarkGreen
        Me.trkBuntW1Out.LargeChange = 2
        Me.trkBuntW1Out.Location = New System.Drawing.Point(4, 21)
        Me.trkBuntW1Out.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBuntW1Out.Minimum = -10
        Me.trkBuntW1Out.Name = "trkBuntW1Out"
        Me.trkBuntW1Out.Size = New System.Drawing.Size(133, 22)
        Me.trkBuntW1Out.TabIndex = 60
        Me.trkBuntW1Out.Value = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Location = New System.Drawing.Point(12, 528)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(274, 65)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "Bunting Proficiency"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Label13, "This slider controls whether a bunt is called when a poor bunter is at bat.")
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.trkBuntProficiency, 0, 1)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(290, 528)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(141, 65)
        Me.TableLayoutPanel5.TabIndex = 66
        '
        'trkBuntProficiency
        '
        Me.trkBuntProficiency.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.trkBuntProficiency.BackColor = System.Drawing.Color.Indigo
        Me.trkBuntProficiency.LargeChange = 2
        Me.trkBuntProficiency.Location = New System.Drawing.Point(4, 21)
        Me.trkBuntProficiency.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.trkBuntProficiency.Maximum = 20
        Me.trkBuntProficiency.Name = "trkBuntProficiency"
        Me.trkBuntProficiency.Size = New System.Drawing.Size(133, 22)
        Me.trkBuntProficiency.TabIndex = 60
        Me.trkBuntProficiency.Value = 1
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(282, 65)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Bunt"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLgBntAvg
        '
        Me.lblLgBntAvg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLgBntAvg.AutoSize = True
        Me.lblLgBntAvg.BackColor = System.Drawing.Color.Gold
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblLgBntAvg, 2)
        Me.lblLgBntAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLgBntAvg.Location = New System.Drawing.Point(8, 333)
        Me.lblLgBntAvg.Margin = New System.Windows.Forms.Padding(0)
        Me.lblLgBntAvg.Name = "lblLgBntAvg"
        Me.lblLgBntAvg.Size = New System.Drawing.Size(282, 65)
        Me.lblLgBntAvg.TabIndex = 67
        Me.lblLgBntAvg.Text = "League Avg/1000:"
        Me.lblLgBntAvg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLgBnt100
        '
        Me.txtLgBnt100.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt100.Location = New System.Drawing.Point(434, 337)
        Me.txtLgBnt100.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt100.Name = "txtLgBnt100"
        Me.txtLgBnt100.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt100.TabIndex = 68
        Me.txtLgBnt100.Text = "0"
        Me.txtLgBnt100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgBnt010
        '
        Me.txtLgBnt010.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt010.Location = New System.Drawing.Point(575, 337)
        Me.txtLgBnt010.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt010.Name = "txtLgBnt010"
        Me.txtLgBnt010.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt010.TabIndex = 69
        Me.txtLgBnt010.Text = "0"
        Me.txtLgBnt010.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgBnt001
        '
        Me.txtLgBnt001.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt001.Location = New System.Drawing.Point(716, 337)
        Me.txtLgBnt001.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt001.Name = "txtLgBnt001"
        Me.txtLgBnt001.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt001.TabIndex = 70
        Me.txtLgBnt001.Text = "0"
        Me.txtLgBnt001.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgBnt110
        '
        Me.txtLgBnt110.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt110.Location = New System.Drawing.Point(857, 337)
        Me.txtLgBnt110.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt110.Name = "txtLgBnt110"
        Me.txtLgBnt110.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt110.TabIndex = 71
        Me.txtLgBnt110.Text = "0"
        Me.txtLgBnt110.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgBnt101
        '
        Me.txtLgBnt101.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt101.Location = New System.Drawing.Point(998, 337)
        Me.txtLgBnt101.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt101.Name = "txtLgBnt101"
        Me.txtLgBnt101.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt101.TabIndex = 72
        Me.txtLgBnt101.Text = "0"
        Me.txtLgBnt101.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgBnt011
        '
        Me.txtLgBnt011.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt011.Location = New System.Drawing.Point(1139, 337)
        Me.txtLgBnt011.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt011.Name = "txtLgBnt011"
        Me.txtLgBnt011.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt011.TabIndex = 73
        Me.txtLgBnt011.Text = "0"
        Me.txtLgBnt011.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLgBnt111
        '
        Me.txtLgBnt111.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLgBnt111.Location = New System.Drawing.Point(1280, 337)
        Me.txtLgBnt111.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLgBnt111.Name = "txtLgBnt111"
        Me.txtLgBnt111.Size = New System.Drawing.Size(135, 35)
        Me.txtLgBnt111.TabIndex = 74
        Me.txtLgBnt111.Text = "0"
        Me.txtLgBnt111.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 38)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1436, 684)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Hit and Run"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 12
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox9, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox10, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox11, 5, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox12, 6, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox13, 7, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox14, 8, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox15, 9, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.PictureBox16, 10, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label23, 1, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label25, 1, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel9, 3, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.Label26, 1, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel10, 3, 9)
        Me.TableLayoutPanel6.Controls.Add(Me.Label27, 1, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel11, 3, 10)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel19, 3, 7)
        Me.TableLayoutPanel6.Controls.Add(Me.Label22, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lblLgHRAvg, 1, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtLgHR100, 4, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtLgHR010, 5, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtLgHR110, 7, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.txtLgHR101, 8, 6)
        Me.TableLayoutPanel6.Controls.Add(Me.Label5, 4, 8)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel52, 6, 8)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(4, 5)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 12
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1428, 674)
        Me.TableLayoutPanel6.TabIndex = 1
    End Sub

End Class
