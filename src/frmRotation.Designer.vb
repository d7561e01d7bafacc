Partial Class frmRotation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRotation))
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.lblRatings = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblLRMidR = New System.Windows.Forms.Label()
        Me.lblLRMidL = New System.Windows.Forms.Label()
        Me.lblLRSetR = New System.Windows.Forms.Label()
        Me.lblRatSetL = New System.Windows.Forms.Label()
        Me.lblLRSetL = New System.Windows.Forms.Label()
        Me.lblLRCls = New System.Windows.Forms.Label()
        Me.lblRatMidR = New System.Windows.Forms.Label()
        Me.lblRatMidL = New System.Windows.Forms.Label()
        Me.lblLRLng2 = New System.Windows.Forms.Label()
        Me.lblLRLng1 = New System.Windows.Forms.Label()
        Me.lblRatLng2 = New System.Windows.Forms.Label()
        Me.lblRatLng1 = New System.Windows.Forms.Label()
        Me.lblLong2 = New System.Windows.Forms.Label()
        Me.lblLong1 = New System.Windows.Forms.Label()
        Me.lblRatSetR = New System.Windows.Forms.Label()
        Me.lblRatCls = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblMiddleR = New System.Windows.Forms.Label()
        Me.lblMiddleL = New System.Windows.Forms.Label()
        Me.lblSetupR = New System.Windows.Forms.Label()
        Me.lblSetupL = New System.Windows.Forms.Label()
        Me.lblCloser = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblLR10 = New System.Windows.Forms.Label()
        Me.lblRat10 = New System.Windows.Forms.Label()
        Me.lblRotation10 = New System.Windows.Forms.Label()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.btnDisplayPlayer = New System.Windows.Forms.Button()
        Me.lblLR9 = New System.Windows.Forms.Label()
        Me.lblLR8 = New System.Windows.Forms.Label()
        Me.lblLR7 = New System.Windows.Forms.Label()
        Me.lblLR6 = New System.Windows.Forms.Label()
        Me.lblLR5 = New System.Windows.Forms.Label()
        Me.lblLR4 = New System.Windows.Forms.Label()
        Me.lblLR3 = New System.Windows.Forms.Label()
        Me.lblLR2 = New System.Windows.Forms.Label()
        Me.lblLR1 = New System.Windows.Forms.Label()
        Me.lblRat9 = New System.Windows.Forms.Label()
        Me.lblRat8 = New System.Windows.Forms.Label()
        Me.lblRat7 = New System.Windows.Forms.Label()
        Me.lblRat6 = New System.Windows.Forms.Label()
        Me.lblRat5 = New System.Windows.Forms.Label()
        Me.lblRat4 = New System.Windows.Forms.Label()
        Me.lblRat3 = New System.Windows.Forms.Label()
        Me.lblRat2 = New System.Windows.Forms.Label()
        Me.lblRat1 = New System.Windows.Forms.Label()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblCurrentTeamNumber = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblRotation9 = New System.Windows.Forms.Label()
        Me.lblRotation8 = New System.Windows.Forms.Label()
        Me.lblRotation7 = New System.Windows.Forms.Label()
        Me.lblRotation6 = New System.Windows.Forms.Label()
        Me.lblRotation4 = New System.Windows.Forms.Label()
        Me.lblRotation5 = New System.Windows.Forms.Label()
        Me.lblRotation3 = New System.Windows.Forms.Label()
        Me.lblRotation2 = New System.Windows.Forms.Label()
        Me.lblRotation1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnReliefLng2 = New System.Windows.Forms.Button()
        Me.btnReliefLng1 = New System.Windows.Forms.Button()
        Me.btnReliefMidR = New System.Windows.Forms.Button()
        Me.btnReliefMidL = New System.Windows.Forms.Button()
        Me.btnReliefSetR = New System.Windows.Forms.Button()
        Me.btnReliefSetL = New System.Windows.Forms.Button()
        Me.btnReliefClose = New System.Windows.Forms.Button()
        Me.btnRot10 = New System.Windows.Forms.Button()
        Me.btnRot9 = New System.Windows.Forms.Button()
        Me.btnRot8 = New System.Windows.Forms.Button()
        Me.btnRot7 = New System.Windows.Forms.Button()
        Me.btnRot6 = New System.Windows.Forms.Button()
        Me.btnRot5 = New System.Windows.Forms.Button()
        Me.btnRot4 = New System.Windows.Forms.Button()
        Me.btnRot3 = New System.Windows.Forms.Button()
        Me.btnRot2 = New System.Windows.Forms.Button()
        Me.btnRot1 = New System.Windows.Forms.Button()
        Me.lblRatings2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnReliefLng3 = New System.Windows.Forms.Button()
        Me.btnReliefLng4 = New System.Windows.Forms.Button()
        Me.lblLong3 = New System.Windows.Forms.Label()
        Me.lblLong4 = New System.Windows.Forms.Label()
        Me.lblLRLng3 = New System.Windows.Forms.Label()
        Me.lblLRLng4 = New System.Windows.Forms.Label()
        Me.lblRatLng3 = New System.Windows.Forms.Label()
        Me.lblRatLng4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCreateRotation = New System.Windows.Forms.Button()
        Me.lstStats = New System.Windows.Forms.ListBox()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbTxtTeamName = New System.Windows.Forms.ToolStripTextBox()
        Me.tbCboTeams = New System.Windows.Forms.ToolStripComboBox()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnDisplayRotation = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.AutoCreateRotationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateRotationForAllTeamsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbBtnDisplayPlayer = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'List1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.List1, 2)
        Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ItemHeight = 22
        Me.List1.Location = New System.Drawing.Point(4, 38)
        Me.List1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.List1.Name = "List1"
        Me.TableLayoutPanel1.SetRowSpan(Me.List1, 16)
        Me.List1.Size = New System.Drawing.Size(583, 518)
        Me.List1.TabIndex = 161
        '
        'lblRatings
        '
        Me.lblRatings.AutoSize = True
        Me.lblRatings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatings.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatings.ForeColor = System.Drawing.Color.Black
        Me.lblRatings.Location = New System.Drawing.Point(4, 0)
        Me.lblRatings.Name = "lblRatings"
        Me.lblRatings.Size = New System.Drawing.Size(149, 33)
        Me.lblRatings.TabIndex = 160
        Me.lblRatings.Text = "Name"
        Me.lblRatings.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label14, 3)
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label14.Location = New System.Drawing.Point(3, 269)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(430, 24)
        Me.Label14.TabIndex = 321
        Me.Label14.Text = "Relief Rotation"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblLRMidR
        '
        Me.lblLRMidR.AllowDrop = True
        Me.lblLRMidR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRMidR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRMidR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRMidR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRMidR.Location = New System.Drawing.Point(379, 389)
        Me.lblLRMidR.Name = "lblLRMidR"
        Me.lblLRMidR.Size = New System.Drawing.Size(54, 24)
        Me.lblLRMidR.TabIndex = 320
        Me.lblLRMidR.Tag = "5"
        Me.lblLRMidR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLRMidL
        '
        Me.lblLRMidL.AllowDrop = True
        Me.lblLRMidL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRMidL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRMidL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRMidL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRMidL.Location = New System.Drawing.Point(379, 365)
        Me.lblLRMidL.Name = "lblLRMidL"
        Me.lblLRMidL.Size = New System.Drawing.Size(54, 24)
        Me.lblLRMidL.TabIndex = 319
        Me.lblLRMidL.Tag = "4"
        Me.lblLRMidL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLRSetR
        '
        Me.lblLRSetR.AllowDrop = True
        Me.lblLRSetR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRSetR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRSetR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRSetR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRSetR.Location = New System.Drawing.Point(379, 341)
        Me.lblLRSetR.Name = "lblLRSetR"
        Me.lblLRSetR.Size = New System.Drawing.Size(54, 24)
        Me.lblLRSetR.TabIndex = 318
        Me.lblLRSetR.Tag = "3"
        Me.lblLRSetR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRatSetL
        '
        Me.lblRatSetL.AllowDrop = True
        Me.lblRatSetL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatSetL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatSetL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatSetL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatSetL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatSetL.Location = New System.Drawing.Point(439, 317)
        Me.lblRatSetL.Name = "lblRatSetL"
        Me.lblRatSetL.Size = New System.Drawing.Size(142, 24)
        Me.lblRatSetL.TabIndex = 312
        Me.lblRatSetL.Tag = "2"
        Me.lblRatSetL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLRSetL
        '
        Me.lblLRSetL.AllowDrop = True
        Me.lblLRSetL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRSetL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRSetL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRSetL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRSetL.Location = New System.Drawing.Point(379, 317)
        Me.lblLRSetL.Name = "lblLRSetL"
        Me.lblLRSetL.Size = New System.Drawing.Size(54, 24)
        Me.lblLRSetL.TabIndex = 317
        Me.lblLRSetL.Tag = "2"
        Me.lblLRSetL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLRCls
        '
        Me.lblLRCls.AllowDrop = True
        Me.lblLRCls.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRCls.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRCls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRCls.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRCls.Location = New System.Drawing.Point(379, 293)
        Me.lblLRCls.Name = "lblLRCls"
        Me.lblLRCls.Size = New System.Drawing.Size(54, 24)
        Me.lblLRCls.TabIndex = 316
        Me.lblLRCls.Tag = "1"
        Me.lblLRCls.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRatMidR
        '
        Me.lblRatMidR.AllowDrop = True
        Me.lblRatMidR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatMidR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatMidR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatMidR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatMidR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatMidR.Location = New System.Drawing.Point(439, 389)
        Me.lblRatMidR.Name = "lblRatMidR"
        Me.lblRatMidR.Size = New System.Drawing.Size(142, 24)
        Me.lblRatMidR.TabIndex = 315
        Me.lblRatMidR.Tag = "5"
        Me.lblRatMidR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatMidL
        '
        Me.lblRatMidL.AllowDrop = True
        Me.lblRatMidL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatMidL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatMidL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatMidL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatMidL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatMidL.Location = New System.Drawing.Point(439, 365)
        Me.lblRatMidL.Name = "lblRatMidL"
        Me.lblRatMidL.Size = New System.Drawing.Size(142, 24)
        Me.lblRatMidL.TabIndex = 314
        Me.lblRatMidL.Tag = "4"
        Me.lblRatMidL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLRLng2
        '
        Me.lblLRLng2.AllowDrop = True
        Me.lblLRLng2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRLng2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRLng2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRLng2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRLng2.Location = New System.Drawing.Point(379, 437)
        Me.lblLRLng2.Name = "lblLRLng2"
        Me.lblLRLng2.Size = New System.Drawing.Size(54, 24)
        Me.lblLRLng2.TabIndex = 329
        Me.lblLRLng2.Tag = "5"
        Me.lblLRLng2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLRLng1
        '
        Me.lblLRLng1.AllowDrop = True
        Me.lblLRLng1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRLng1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRLng1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRLng1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRLng1.Location = New System.Drawing.Point(379, 413)
        Me.lblLRLng1.Name = "lblLRLng1"
        Me.lblLRLng1.Size = New System.Drawing.Size(54, 24)
        Me.lblLRLng1.TabIndex = 328
        Me.lblLRLng1.Tag = "4"
        Me.lblLRLng1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRatLng2
        '
        Me.lblRatLng2.AllowDrop = True
        Me.lblRatLng2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatLng2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatLng2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatLng2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatLng2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatLng2.Location = New System.Drawing.Point(439, 437)
        Me.lblRatLng2.Name = "lblRatLng2"
        Me.lblRatLng2.Size = New System.Drawing.Size(142, 24)
        Me.lblRatLng2.TabIndex = 327
        Me.lblRatLng2.Tag = "5"
        Me.lblRatLng2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatLng1
        '
        Me.lblRatLng1.AllowDrop = True
        Me.lblRatLng1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatLng1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatLng1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatLng1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatLng1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatLng1.Location = New System.Drawing.Point(439, 413)
        Me.lblRatLng1.Name = "lblRatLng1"
        Me.lblRatLng1.Size = New System.Drawing.Size(142, 24)
        Me.lblRatLng1.TabIndex = 326
        Me.lblRatLng1.Tag = "4"
        Me.lblRatLng1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLong2
        '
        Me.lblLong2.AllowDrop = True
        Me.lblLong2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLong2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLong2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLong2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLong2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong2.Location = New System.Drawing.Point(61, 437)
        Me.lblLong2.Name = "lblLong2"
        Me.lblLong2.Size = New System.Drawing.Size(312, 24)
        Me.lblLong2.TabIndex = 323
        Me.lblLong2.Tag = "17"
        Me.lblLong2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLong1
        '
        Me.lblLong1.AllowDrop = True
        Me.lblLong1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLong1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLong1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLong1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLong1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong1.Location = New System.Drawing.Point(61, 413)
        Me.lblLong1.Name = "lblLong1"
        Me.lblLong1.Size = New System.Drawing.Size(312, 24)
        Me.lblLong1.TabIndex = 322
        Me.lblLong1.Tag = "16"
        Me.lblLong1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatSetR
        '
        Me.lblRatSetR.AllowDrop = True
        Me.lblRatSetR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatSetR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatSetR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatSetR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatSetR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatSetR.Location = New System.Drawing.Point(439, 341)
        Me.lblRatSetR.Name = "lblRatSetR"
        Me.lblRatSetR.Size = New System.Drawing.Size(142, 24)
        Me.lblRatSetR.TabIndex = 313
        Me.lblRatSetR.Tag = "3"
        Me.lblRatSetR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatCls
        '
        Me.lblRatCls.AllowDrop = True
        Me.lblRatCls.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatCls.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatCls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatCls.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatCls.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatCls.Location = New System.Drawing.Point(439, 293)
        Me.lblRatCls.Name = "lblRatCls"
        Me.lblRatCls.Size = New System.Drawing.Size(142, 24)
        Me.lblRatCls.TabIndex = 311
        Me.lblRatCls.Tag = "1"
        Me.lblRatCls.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(1025, 461)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(62, 29)
        Me.Label30.TabIndex = 305
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Visible = False
        '
        'lblMiddleR
        '
        Me.lblMiddleR.AllowDrop = True
        Me.lblMiddleR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMiddleR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMiddleR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMiddleR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMiddleR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiddleR.Location = New System.Drawing.Point(61, 389)
        Me.lblMiddleR.Name = "lblMiddleR"
        Me.lblMiddleR.Size = New System.Drawing.Size(312, 24)
        Me.lblMiddleR.TabIndex = 304
        Me.lblMiddleR.Tag = "15"
        Me.lblMiddleR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMiddleL
        '
        Me.lblMiddleL.AllowDrop = True
        Me.lblMiddleL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMiddleL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMiddleL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMiddleL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMiddleL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMiddleL.Location = New System.Drawing.Point(61, 365)
        Me.lblMiddleL.Name = "lblMiddleL"
        Me.lblMiddleL.Size = New System.Drawing.Size(312, 24)
        Me.lblMiddleL.TabIndex = 303
        Me.lblMiddleL.Tag = "14"
        Me.lblMiddleL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSetupR
        '
        Me.lblSetupR.AllowDrop = True
        Me.lblSetupR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSetupR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetupR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSetupR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSetupR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetupR.Location = New System.Drawing.Point(61, 341)
        Me.lblSetupR.Name = "lblSetupR"
        Me.lblSetupR.Size = New System.Drawing.Size(312, 24)
        Me.lblSetupR.TabIndex = 302
        Me.lblSetupR.Tag = "13"
        Me.lblSetupR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSetupL
        '
        Me.lblSetupL.AllowDrop = True
        Me.lblSetupL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSetupL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSetupL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSetupL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSetupL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetupL.Location = New System.Drawing.Point(61, 317)
        Me.lblSetupL.Name = "lblSetupL"
        Me.lblSetupL.Size = New System.Drawing.Size(312, 24)
        Me.lblSetupL.TabIndex = 301
        Me.lblSetupL.Tag = "12"
        Me.lblSetupL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCloser
        '
        Me.lblCloser.AllowDrop = True
        Me.lblCloser.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCloser.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCloser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCloser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCloser.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloser.Location = New System.Drawing.Point(61, 293)
        Me.lblCloser.Name = "lblCloser"
        Me.lblCloser.Size = New System.Drawing.Size(312, 24)
        Me.lblCloser.TabIndex = 300
        Me.lblCloser.Tag = "11"
        Me.lblCloser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(594, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(289, 33)
        Me.Label11.TabIndex = 299
        Me.Label11.Text = "Starting Rotation"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblLR10
        '
        Me.lblLR10.AllowDrop = True
        Me.lblLR10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR10.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR10.Location = New System.Drawing.Point(379, 245)
        Me.lblLR10.Name = "lblLR10"
        Me.lblLR10.Size = New System.Drawing.Size(54, 24)
        Me.lblLR10.TabIndex = 298
        Me.lblLR10.Tag = "9"
        Me.lblLR10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRat10
        '
        Me.lblRat10.AllowDrop = True
        Me.lblRat10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat10.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat10.Location = New System.Drawing.Point(439, 245)
        Me.lblRat10.Name = "lblRat10"
        Me.lblRat10.Size = New System.Drawing.Size(142, 24)
        Me.lblRat10.TabIndex = 297
        Me.lblRat10.Tag = "9"
        Me.lblRat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation10
        '
        Me.lblRotation10.AllowDrop = True
        Me.lblRotation10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation10.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation10.Location = New System.Drawing.Point(61, 245)
        Me.lblRotation10.Name = "lblRotation10"
        Me.lblRotation10.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation10.TabIndex = 295
        Me.lblRotation10.Tag = "10"
        Me.lblRotation10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFileName.Location = New System.Drawing.Point(0, 31)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(0, 20)
        Me.lblFileName.TabIndex = 293
        '
        'btnDisplayPlayer
        '
        Me.btnDisplayPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayPlayer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDisplayPlayer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnDisplayPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisplayPlayer.Location = New System.Drawing.Point(77, 0)
        Me.btnDisplayPlayer.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDisplayPlayer.Name = "btnDisplayPlayer"
        Me.btnDisplayPlayer.Size = New System.Drawing.Size(78, 24)
        Me.btnDisplayPlayer.TabIndex = 291
        Me.btnDisplayPlayer.Text = "Display Player"
        Me.ToolTip1.SetToolTip(Me.btnDisplayPlayer, "Display Player")
        Me.btnDisplayPlayer.Visible = False
        '
        'lblLR9
        '
        Me.lblLR9.AllowDrop = True
        Me.lblLR9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR9.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR9.Location = New System.Drawing.Point(379, 221)
        Me.lblLR9.Name = "lblLR9"
        Me.lblLR9.Size = New System.Drawing.Size(54, 24)
        Me.lblLR9.TabIndex = 290
        Me.lblLR9.Tag = "9"
        Me.lblLR9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR8
        '
        Me.lblLR8.AllowDrop = True
        Me.lblLR8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR8.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR8.Location = New System.Drawing.Point(379, 197)
        Me.lblLR8.Name = "lblLR8"
        Me.lblLR8.Size = New System.Drawing.Size(54, 24)
        Me.lblLR8.TabIndex = 289
        Me.lblLR8.Tag = "8"
        Me.lblLR8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR7
        '
        Me.lblLR7.AllowDrop = True
        Me.lblLR7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR7.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR7.Location = New System.Drawing.Point(379, 173)
        Me.lblLR7.Name = "lblLR7"
        Me.lblLR7.Size = New System.Drawing.Size(54, 24)
        Me.lblLR7.TabIndex = 288
        Me.lblLR7.Tag = "7"
        Me.lblLR7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR6
        '
        Me.lblLR6.AllowDrop = True
        Me.lblLR6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR6.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR6.Location = New System.Drawing.Point(379, 149)
        Me.lblLR6.Name = "lblLR6"
        Me.lblLR6.Size = New System.Drawing.Size(54, 24)
        Me.lblLR6.TabIndex = 287
        Me.lblLR6.Tag = "6"
        Me.lblLR6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR5
        '
        Me.lblLR5.AllowDrop = True
        Me.lblLR5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR5.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR5.Location = New System.Drawing.Point(379, 125)
        Me.lblLR5.Name = "lblLR5"
        Me.lblLR5.Size = New System.Drawing.Size(54, 24)
        Me.lblLR5.TabIndex = 286
        Me.lblLR5.Tag = "5"
        Me.lblLR5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR4
        '
        Me.lblLR4.AllowDrop = True
        Me.lblLR4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR4.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR4.Location = New System.Drawing.Point(379, 101)
        Me.lblLR4.Name = "lblLR4"
        Me.lblLR4.Size = New System.Drawing.Size(54, 24)
        Me.lblLR4.TabIndex = 285
        Me.lblLR4.Tag = "4"
        Me.lblLR4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR3
        '
        Me.lblLR3.AllowDrop = True
        Me.lblLR3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR3.Location = New System.Drawing.Point(379, 77)
        Me.lblLR3.Name = "lblLR3"
        Me.lblLR3.Size = New System.Drawing.Size(54, 24)
        Me.lblLR3.TabIndex = 284
        Me.lblLR3.Tag = "3"
        Me.lblLR3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR2
        '
        Me.lblLR2.AllowDrop = True
        Me.lblLR2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR2.Location = New System.Drawing.Point(379, 53)
        Me.lblLR2.Name = "lblLR2"
        Me.lblLR2.Size = New System.Drawing.Size(54, 24)
        Me.lblLR2.TabIndex = 283
        Me.lblLR2.Tag = "2"
        Me.lblLR2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLR1
        '
        Me.lblLR1.AllowDrop = True
        Me.lblLR1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLR1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLR1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLR1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLR1.Location = New System.Drawing.Point(379, 29)
        Me.lblLR1.Name = "lblLR1"
        Me.lblLR1.Size = New System.Drawing.Size(54, 24)
        Me.lblLR1.TabIndex = 282
        Me.lblLR1.Tag = "1"
        Me.lblLR1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRat9
        '
        Me.lblRat9.AllowDrop = True
        Me.lblRat9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat9.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat9.Location = New System.Drawing.Point(439, 221)
        Me.lblRat9.Name = "lblRat9"
        Me.lblRat9.Size = New System.Drawing.Size(142, 24)
        Me.lblRat9.TabIndex = 281
        Me.lblRat9.Tag = "9"
        Me.lblRat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat8
        '
        Me.lblRat8.AllowDrop = True
        Me.lblRat8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat8.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat8.Location = New System.Drawing.Point(439, 197)
        Me.lblRat8.Name = "lblRat8"
        Me.lblRat8.Size = New System.Drawing.Size(142, 24)
        Me.lblRat8.TabIndex = 280
        Me.lblRat8.Tag = "8"
        Me.lblRat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat7
        '
        Me.lblRat7.AllowDrop = True
        Me.lblRat7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat7.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat7.Location = New System.Drawing.Point(439, 173)
        Me.lblRat7.Name = "lblRat7"
        Me.lblRat7.Size = New System.Drawing.Size(142, 24)
        Me.lblRat7.TabIndex = 279
        Me.lblRat7.Tag = "7"
        Me.lblRat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat6
        '
        Me.lblRat6.AllowDrop = True
        Me.lblRat6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat6.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat6.Location = New System.Drawing.Point(439, 149)
        Me.lblRat6.Name = "lblRat6"
        Me.lblRat6.Size = New System.Drawing.Size(142, 24)
        Me.lblRat6.TabIndex = 278
        Me.lblRat6.Tag = "6"
        Me.lblRat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat5
        '
        Me.lblRat5.AllowDrop = True
        Me.lblRat5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat5.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat5.Location = New System.Drawing.Point(439, 125)
        Me.lblRat5.Name = "lblRat5"
        Me.lblRat5.Size = New System.Drawing.Size(142, 24)
        Me.lblRat5.TabIndex = 277
        Me.lblRat5.Tag = "5"
        Me.lblRat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat4
        '
        Me.lblRat4.AllowDrop = True
        Me.lblRat4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat4.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat4.Location = New System.Drawing.Point(439, 101)
        Me.lblRat4.Name = "lblRat4"
        Me.lblRat4.Size = New System.Drawing.Size(142, 24)
        Me.lblRat4.TabIndex = 276
        Me.lblRat4.Tag = "4"
        Me.lblRat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat3
        '
        Me.lblRat3.AllowDrop = True
        Me.lblRat3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat3.Location = New System.Drawing.Point(439, 77)
        Me.lblRat3.Name = "lblRat3"
        Me.lblRat3.Size = New System.Drawing.Size(142, 24)
        Me.lblRat3.TabIndex = 275
        Me.lblRat3.Tag = "3"
        Me.lblRat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat2
        '
        Me.lblRat2.AllowDrop = True
        Me.lblRat2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat2.Location = New System.Drawing.Point(439, 53)
        Me.lblRat2.Name = "lblRat2"
        Me.lblRat2.Size = New System.Drawing.Size(142, 24)
        Me.lblRat2.TabIndex = 274
        Me.lblRat2.Tag = "2"
        Me.lblRat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRat1
        '
        Me.lblRat1.AllowDrop = True
        Me.lblRat1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRat1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRat1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRat1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRat1.Location = New System.Drawing.Point(439, 29)
        Me.lblRat1.Name = "lblRat1"
        Me.lblRat1.Size = New System.Drawing.Size(142, 24)
        Me.lblRat1.TabIndex = 273
        Me.lblRat1.Tag = "1"
        Me.lblRat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(55, 29)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(128, 30)
        Me.mnuExit.Text = "E&xit"
        '
        'lblCurrentTeamNumber
        '
        Me.lblCurrentTeamNumber.Location = New System.Drawing.Point(1025, 91)
        Me.lblCurrentTeamNumber.Name = "lblCurrentTeamNumber"
        Me.lblCurrentTeamNumber.Size = New System.Drawing.Size(27, 29)
        Me.lblCurrentTeamNumber.TabIndex = 263
        Me.lblCurrentTeamNumber.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(71, 14)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 262
        Me.PictureBox1.TabStop = False
        '
        'lblRotation9
        '
        Me.lblRotation9.AllowDrop = True
        Me.lblRotation9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation9.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation9.Location = New System.Drawing.Point(61, 221)
        Me.lblRotation9.Name = "lblRotation9"
        Me.lblRotation9.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation9.TabIndex = 261
        Me.lblRotation9.Tag = "9"
        Me.lblRotation9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation8
        '
        Me.lblRotation8.AllowDrop = True
        Me.lblRotation8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation8.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation8.Location = New System.Drawing.Point(61, 197)
        Me.lblRotation8.Name = "lblRotation8"
        Me.lblRotation8.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation8.TabIndex = 260
        Me.lblRotation8.Tag = "8"
        Me.lblRotation8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation7
        '
        Me.lblRotation7.AllowDrop = True
        Me.lblRotation7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation7.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation7.Location = New System.Drawing.Point(61, 173)
        Me.lblRotation7.Name = "lblRotation7"
        Me.lblRotation7.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation7.TabIndex = 259
        Me.lblRotation7.Tag = "7"
        Me.lblRotation7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation6
        '
        Me.lblRotation6.AllowDrop = True
        Me.lblRotation6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation6.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation6.Location = New System.Drawing.Point(61, 149)
        Me.lblRotation6.Name = "lblRotation6"
        Me.lblRotation6.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation6.TabIndex = 258
        Me.lblRotation6.Tag = "6"
        Me.lblRotation6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation4
        '
        Me.lblRotation4.AllowDrop = True
        Me.lblRotation4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation4.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation4.Location = New System.Drawing.Point(61, 101)
        Me.lblRotation4.Name = "lblRotation4"
        Me.lblRotation4.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation4.TabIndex = 256
        Me.lblRotation4.Tag = "4"
        Me.lblRotation4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation5
        '
        Me.lblRotation5.AllowDrop = True
        Me.lblRotation5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation5.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation5.Location = New System.Drawing.Point(61, 125)
        Me.lblRotation5.Name = "lblRotation5"
        Me.lblRotation5.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation5.TabIndex = 257
        Me.lblRotation5.Tag = "5"
        Me.lblRotation5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation3
        '
        Me.lblRotation3.AllowDrop = True
        Me.lblRotation3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation3.Location = New System.Drawing.Point(61, 77)
        Me.lblRotation3.Name = "lblRotation3"
        Me.lblRotation3.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation3.TabIndex = 255
        Me.lblRotation3.Tag = "3"
        Me.lblRotation3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation2
        '
        Me.lblRotation2.AllowDrop = True
        Me.lblRotation2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation2.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation2.Location = New System.Drawing.Point(61, 53)
        Me.lblRotation2.Name = "lblRotation2"
        Me.lblRotation2.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation2.TabIndex = 254
        Me.lblRotation2.Tag = "2"
        Me.lblRotation2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRotation1
        '
        Me.lblRotation1.AllowDrop = True
        Me.lblRotation1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRotation1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRotation1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRotation1.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotation1.Location = New System.Drawing.Point(61, 29)
        Me.lblRotation1.Name = "lblRotation1"
        Me.lblRotation1.Size = New System.Drawing.Size(312, 24)
        Me.lblRotation1.TabIndex = 253
        Me.lblRotation1.Tag = "1"
        Me.lblRotation1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(1284, 31)
        Me.MenuStrip1.TabIndex = 292
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.1695!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 36.79899!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblRatings, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.List1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 5, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 106)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 18
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555554!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1284, 595)
        Me.TableLayoutPanel1.TabIndex = 332
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.01902!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 54.53392!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.3995!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.04756!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefLng2, 0, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefLng1, 0, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefMidR, 0, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefMidL, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefSetR, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefSetL, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefClose, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot10, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot9, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot8, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot7, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot6, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot5, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot4, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot3, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot2, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatMidR, 3, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatSetL, 3, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatMidL, 3, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatSetR, 3, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRot1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatCls, 3, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatLng2, 3, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatLng1, 3, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat1, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat2, 3, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat10, 3, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat3, 3, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat4, 3, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat5, 3, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat6, 3, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat9, 3, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat7, 3, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRat8, 3, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation1, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR1, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatings2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation2, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR2, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation3, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR3, 2, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation4, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR4, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation5, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR5, 2, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation6, 1, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR6, 2, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation7, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR7, 2, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation8, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR8, 2, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation9, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR9, 2, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRotation10, 1, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLR10, 2, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblCloser, 1, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRCls, 2, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSetupL, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRSetL, 2, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblSetupR, 1, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRSetR, 2, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.lblMiddleL, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRMidL, 2, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.lblMiddleR, 1, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRMidR, 2, 17)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLong1, 1, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRLng1, 2, 18)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLong2, 1, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRLng2, 2, 19)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefLng3, 0, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReliefLng4, 0, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLong3, 1, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLong4, 1, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRLng3, 2, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblLRLng4, 2, 21)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatLng3, 3, 20)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatLng4, 3, 21)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(594, 38)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 23
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel2, 16)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.761905!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(584, 518)
        Me.TableLayoutPanel2.TabIndex = 333
        '
        'btnReliefLng2
        '
        Me.btnReliefLng2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefLng2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefLng2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefLng2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefLng2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefLng2.ForeColor = System.Drawing.Color.Black
        Me.btnReliefLng2.Image = CType(resources.GetObject("btnReliefLng2.Image"), System.Drawing.Image)
        Me.btnReliefLng2.Location = New System.Drawing.Point(1, 438)
        Me.btnReliefLng2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefLng2.Name = "btnReliefLng2"
        Me.btnReliefLng2.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefLng2.TabIndex = 350
        Me.btnReliefLng2.Tag = "17"
        Me.btnReliefLng2.Text = "Lng 2"
        Me.btnReliefLng2.UseVisualStyleBackColor = True
        '
        'btnReliefLng1
        '
        Me.btnReliefLng1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefLng1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefLng1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefLng1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefLng1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefLng1.ForeColor = System.Drawing.Color.Black
        Me.btnReliefLng1.Image = CType(resources.GetObject("btnReliefLng1.Image"), System.Drawing.Image)
        Me.btnReliefLng1.Location = New System.Drawing.Point(1, 414)
        Me.btnReliefLng1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefLng1.Name = "btnReliefLng1"
        Me.btnReliefLng1.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefLng1.TabIndex = 349
        Me.btnReliefLng1.Tag = "16"
        Me.btnReliefLng1.Text = "Lng 1"
        Me.btnReliefLng1.UseVisualStyleBackColor = True
        '
        'btnReliefMidR
        '
        Me.btnReliefMidR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefMidR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefMidR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefMidR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefMidR.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefMidR.ForeColor = System.Drawing.Color.Black
        Me.btnReliefMidR.Image = CType(resources.GetObject("btnReliefMidR.Image"), System.Drawing.Image)
        Me.btnReliefMidR.Location = New System.Drawing.Point(1, 390)
        Me.btnReliefMidR.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefMidR.Name = "btnReliefMidR"
        Me.btnReliefMidR.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefMidR.TabIndex = 348
        Me.btnReliefMidR.Tag = "15"
        Me.btnReliefMidR.Text = "Mid R"
        Me.btnReliefMidR.UseVisualStyleBackColor = True
        '
        'btnReliefMidL
        '
        Me.btnReliefMidL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefMidL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefMidL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefMidL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefMidL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefMidL.ForeColor = System.Drawing.Color.Black
        Me.btnReliefMidL.Image = CType(resources.GetObject("btnReliefMidL.Image"), System.Drawing.Image)
        Me.btnReliefMidL.Location = New System.Drawing.Point(1, 366)
        Me.btnReliefMidL.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefMidL.Name = "btnReliefMidL"
        Me.btnReliefMidL.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefMidL.TabIndex = 347
        Me.btnReliefMidL.Tag = "14"
        Me.btnReliefMidL.Text = "Mid L"
        Me.btnReliefMidL.UseVisualStyleBackColor = True
        '
        'btnReliefSetR
        '
        Me.btnReliefSetR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefSetR.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefSetR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefSetR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefSetR.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefSetR.ForeColor = System.Drawing.Color.Black
        Me.btnReliefSetR.Image = CType(resources.GetObject("btnReliefSetR.Image"), System.Drawing.Image)
        Me.btnReliefSetR.Location = New System.Drawing.Point(1, 342)
        Me.btnReliefSetR.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefSetR.Name = "btnReliefSetR"
        Me.btnReliefSetR.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefSetR.TabIndex = 346
        Me.btnReliefSetR.Tag = "13"
        Me.btnReliefSetR.Text = "Set R"
        Me.btnReliefSetR.UseVisualStyleBackColor = True
        '
        'btnReliefSetL
        '
        Me.btnReliefSetL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefSetL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefSetL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefSetL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefSetL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefSetL.ForeColor = System.Drawing.Color.Black
        Me.btnReliefSetL.Image = CType(resources.GetObject("btnReliefSetL.Image"), System.Drawing.Image)
        Me.btnReliefSetL.Location = New System.Drawing.Point(1, 318)
        Me.btnReliefSetL.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefSetL.Name = "btnReliefSetL"
        Me.btnReliefSetL.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefSetL.TabIndex = 345
        Me.btnReliefSetL.Tag = "12"
        Me.btnReliefSetL.Text = "Set L"
        Me.btnReliefSetL.UseVisualStyleBackColor = True
        '
        'btnReliefClose
        '
        Me.btnReliefClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefClose.ForeColor = System.Drawing.Color.Black
        Me.btnReliefClose.Image = CType(resources.GetObject("btnReliefClose.Image"), System.Drawing.Image)
        Me.btnReliefClose.Location = New System.Drawing.Point(1, 294)
        Me.btnReliefClose.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefClose.Name = "btnReliefClose"
        Me.btnReliefClose.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefClose.TabIndex = 344
        Me.btnReliefClose.Tag = "11"
        Me.btnReliefClose.Text = "Close"
        Me.btnReliefClose.UseVisualStyleBackColor = True
        '
        'btnRot10
        '
        Me.btnRot10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot10.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot10.ForeColor = System.Drawing.Color.White
        Me.btnRot10.Image = CType(resources.GetObject("btnRot10.Image"), System.Drawing.Image)
        Me.btnRot10.Location = New System.Drawing.Point(1, 246)
        Me.btnRot10.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot10.Name = "btnRot10"
        Me.btnRot10.Size = New System.Drawing.Size(56, 22)
        Me.btnRot10.TabIndex = 343
        Me.btnRot10.Tag = "10"
        Me.btnRot10.Text = "10"
        Me.btnRot10.UseVisualStyleBackColor = True
        '
        'btnRot9
        '
        Me.btnRot9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot9.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot9.ForeColor = System.Drawing.Color.White
        Me.btnRot9.Image = CType(resources.GetObject("btnRot9.Image"), System.Drawing.Image)
        Me.btnRot9.Location = New System.Drawing.Point(1, 222)
        Me.btnRot9.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot9.Name = "btnRot9"
        Me.btnRot9.Size = New System.Drawing.Size(56, 22)
        Me.btnRot9.TabIndex = 342
        Me.btnRot9.Tag = "9"
        Me.btnRot9.Text = "9"
        Me.btnRot9.UseVisualStyleBackColor = True
        '
        'btnRot8
        '
        Me.btnRot8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot8.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot8.ForeColor = System.Drawing.Color.White
        Me.btnRot8.Image = CType(resources.GetObject("btnRot8.Image"), System.Drawing.Image)
        Me.btnRot8.Location = New System.Drawing.Point(1, 198)
        Me.btnRot8.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot8.Name = "btnRot8"
        Me.btnRot8.Size = New System.Drawing.Size(56, 22)
        Me.btnRot8.TabIndex = 341
        Me.btnRot8.Tag = "8"
        Me.btnRot8.Text = "8"
        Me.btnRot8.UseVisualStyleBackColor = True
        '
        'btnRot7
        '
        Me.btnRot7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot7.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot7.ForeColor = System.Drawing.Color.White
        Me.btnRot7.Image = CType(resources.GetObject("btnRot7.Image"), System.Drawing.Image)
        Me.btnRot7.Location = New System.Drawing.Point(1, 174)
        Me.btnRot7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot7.Name = "btnRot7"
        Me.btnRot7.Size = New System.Drawing.Size(56, 22)
        Me.btnRot7.TabIndex = 340
        Me.btnRot7.Tag = "7"
        Me.btnRot7.Text = "7"
        Me.btnRot7.UseVisualStyleBackColor = True
        '
        'btnRot6
        '
        Me.btnRot6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot6.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot6.ForeColor = System.Drawing.Color.White
        Me.btnRot6.Image = CType(resources.GetObject("btnRot6.Image"), System.Drawing.Image)
        Me.btnRot6.Location = New System.Drawing.Point(1, 150)
        Me.btnRot6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot6.Name = "btnRot6"
        Me.btnRot6.Size = New System.Drawing.Size(56, 22)
        Me.btnRot6.TabIndex = 339
        Me.btnRot6.Tag = "6"
        Me.btnRot6.Text = "6"
        Me.btnRot6.UseVisualStyleBackColor = True
        '
        'btnRot5
        '
        Me.btnRot5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot5.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot5.ForeColor = System.Drawing.Color.White
        Me.btnRot5.Image = CType(resources.GetObject("btnRot5.Image"), System.Drawing.Image)
        Me.btnRot5.Location = New System.Drawing.Point(1, 126)
        Me.btnRot5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot5.Name = "btnRot5"
        Me.btnRot5.Size = New System.Drawing.Size(56, 22)
        Me.btnRot5.TabIndex = 338
        Me.btnRot5.Tag = "5"
        Me.btnRot5.Text = "5"
        Me.btnRot5.UseVisualStyleBackColor = True
        '
        'btnRot4
        '
        Me.btnRot4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot4.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot4.ForeColor = System.Drawing.Color.White
        Me.btnRot4.Image = CType(resources.GetObject("btnRot4.Image"), System.Drawing.Image)
        Me.btnRot4.Location = New System.Drawing.Point(1, 102)
        Me.btnRot4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot4.Name = "btnRot4"
        Me.btnRot4.Size = New System.Drawing.Size(56, 22)
        Me.btnRot4.TabIndex = 337
        Me.btnRot4.Tag = "4"
        Me.btnRot4.Text = "4"
        Me.btnRot4.UseVisualStyleBackColor = True
        '
        'btnRot3
        '
        Me.btnRot3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot3.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot3.ForeColor = System.Drawing.Color.White
        Me.btnRot3.Image = CType(resources.GetObject("btnRot3.Image"), System.Drawing.Image)
        Me.btnRot3.Location = New System.Drawing.Point(1, 78)
        Me.btnRot3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot3.Name = "btnRot3"
        Me.btnRot3.Size = New System.Drawing.Size(56, 22)
        Me.btnRot3.TabIndex = 336
        Me.btnRot3.Tag = "3"
        Me.btnRot3.Text = "3"
        Me.btnRot3.UseVisualStyleBackColor = True
        '
        'btnRot2
        '
        Me.btnRot2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot2.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot2.ForeColor = System.Drawing.Color.White
        Me.btnRot2.Image = CType(resources.GetObject("btnRot2.Image"), System.Drawing.Image)
        Me.btnRot2.Location = New System.Drawing.Point(1, 54)
        Me.btnRot2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot2.Name = "btnRot2"
        Me.btnRot2.Size = New System.Drawing.Size(56, 22)
        Me.btnRot2.TabIndex = 335
        Me.btnRot2.Tag = "2"
        Me.btnRot2.Text = "2"
        Me.btnRot2.UseVisualStyleBackColor = True
        '
        'btnRot1
        '
        Me.btnRot1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRot1.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.btnRot1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRot1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnRot1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRot1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRot1.ForeColor = System.Drawing.Color.White
        Me.btnRot1.Image = CType(resources.GetObject("btnRot1.Image"), System.Drawing.Image)
        Me.btnRot1.Location = New System.Drawing.Point(1, 30)
        Me.btnRot1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnRot1.Name = "btnRot1"
        Me.btnRot1.Size = New System.Drawing.Size(56, 22)
        Me.btnRot1.TabIndex = 334
        Me.btnRot1.Tag = "1"
        Me.btnRot1.Text = "1"
        Me.btnRot1.UseVisualStyleBackColor = True
        '
        'lblRatings2
        '
        Me.lblRatings2.AutoSize = True
        Me.lblRatings2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatings2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatings2.ForeColor = System.Drawing.Color.Black
        Me.lblRatings2.Location = New System.Drawing.Point(61, 5)
        Me.lblRatings2.Name = "lblRatings2"
        Me.lblRatings2.Size = New System.Drawing.Size(312, 24)
        Me.lblRatings2.TabIndex = 351
        Me.lblRatings2.Text = "Name"
        Me.lblRatings2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(379, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 24)
        Me.Label1.TabIndex = 352
        Me.Label1.Text = "Thr"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(439, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(142, 24)
        Me.Label2.TabIndex = 353
        Me.Label2.Text = "FvL BvL FvR BvR"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnReliefLng3
        '
        Me.btnReliefLng3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefLng3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefLng3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefLng3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefLng3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefLng3.ForeColor = System.Drawing.Color.Black
        Me.btnReliefLng3.Image = CType(resources.GetObject("btnReliefLng3.Image"), System.Drawing.Image)
        Me.btnReliefLng3.Location = New System.Drawing.Point(1, 462)
        Me.btnReliefLng3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefLng3.Name = "btnReliefLng3"
        Me.btnReliefLng3.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefLng3.TabIndex = 354
        Me.btnReliefLng3.Tag = "18"
        Me.btnReliefLng3.Text = "Lng 3"
        Me.btnReliefLng3.UseVisualStyleBackColor = True
        '
        'btnReliefLng4
        '
        Me.btnReliefLng4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReliefLng4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnReliefLng4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnReliefLng4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReliefLng4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReliefLng4.ForeColor = System.Drawing.Color.Black
        Me.btnReliefLng4.Image = CType(resources.GetObject("btnReliefLng4.Image"), System.Drawing.Image)
        Me.btnReliefLng4.Location = New System.Drawing.Point(1, 486)
        Me.btnReliefLng4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnReliefLng4.Name = "btnReliefLng4"
        Me.btnReliefLng4.Size = New System.Drawing.Size(56, 22)
        Me.btnReliefLng4.TabIndex = 355
        Me.btnReliefLng4.Tag = "19"
        Me.btnReliefLng4.Text = "Lng 4"
        Me.btnReliefLng4.UseVisualStyleBackColor = True
        '
        'lblLong3
        '
        Me.lblLong3.AllowDrop = True
        Me.lblLong3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLong3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLong3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLong3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLong3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong3.Location = New System.Drawing.Point(61, 461)
        Me.lblLong3.Name = "lblLong3"
        Me.lblLong3.Size = New System.Drawing.Size(312, 24)
        Me.lblLong3.TabIndex = 356
        Me.lblLong3.Tag = "18"
        Me.lblLong3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLong4
        '
        Me.lblLong4.AllowDrop = True
        Me.lblLong4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLong4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLong4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLong4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLong4.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong4.Location = New System.Drawing.Point(61, 485)
        Me.lblLong4.Name = "lblLong4"
        Me.lblLong4.Size = New System.Drawing.Size(312, 24)
        Me.lblLong4.TabIndex = 357
        Me.lblLong4.Tag = "19"
        Me.lblLong4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLRLng3
        '
        Me.lblLRLng3.AllowDrop = True
        Me.lblLRLng3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRLng3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRLng3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRLng3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRLng3.Location = New System.Drawing.Point(379, 461)
        Me.lblLRLng3.Name = "lblLRLng3"
        Me.lblLRLng3.Size = New System.Drawing.Size(54, 24)
        Me.lblLRLng3.TabIndex = 358
        Me.lblLRLng3.Tag = "5"
        Me.lblLRLng3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLRLng4
        '
        Me.lblLRLng4.AllowDrop = True
        Me.lblLRLng4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLRLng4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLRLng4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLRLng4.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRLng4.Location = New System.Drawing.Point(379, 485)
        Me.lblLRLng4.Name = "lblLRLng4"
        Me.lblLRLng4.Size = New System.Drawing.Size(54, 24)
        Me.lblLRLng4.TabIndex = 359
        Me.lblLRLng4.Tag = "5"
        Me.lblLRLng4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRatLng3
        '
        Me.lblRatLng3.AllowDrop = True
        Me.lblRatLng3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatLng3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatLng3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatLng3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatLng3.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatLng3.Location = New System.Drawing.Point(439, 461)
        Me.lblRatLng3.Name = "lblRatLng3"
        Me.lblRatLng3.Size = New System.Drawing.Size(142, 24)
        Me.lblRatLng3.TabIndex = 360
        Me.lblRatLng3.Tag = "5"
        Me.lblRatLng3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRatLng4
        '
        Me.lblRatLng4.AllowDrop = True
        Me.lblRatLng4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRatLng4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRatLng4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatLng4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRatLng4.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRatLng4.Location = New System.Drawing.Point(439, 485)
        Me.lblRatLng4.Name = "lblRatLng4"
        Me.lblRatLng4.Size = New System.Drawing.Size(142, 24)
        Me.lblRatLng4.TabIndex = 361
        Me.lblRatLng4.Tag = "5"
        Me.lblRatLng4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(159, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(428, 33)
        Me.Label3.TabIndex = 334
        Me.Label3.Text = "Thr  FvL BvL FvR BvR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnDisplayPlayer, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(1, 561)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 72.30769!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 27.69231!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(155, 34)
        Me.TableLayoutPanel3.TabIndex = 335
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnCreateRotation, 2, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(886, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(295, 33)
        Me.TableLayoutPanel4.TabIndex = 336
        '
        'btnCreateRotation
        '
        Me.btnCreateRotation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreateRotation.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCreateRotation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnCreateRotation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnCreateRotation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateRotation.Location = New System.Drawing.Point(196, 0)
        Me.btnCreateRotation.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCreateRotation.Name = "btnCreateRotation"
        Me.btnCreateRotation.Size = New System.Drawing.Size(99, 33)
        Me.btnCreateRotation.TabIndex = 0
        Me.btnCreateRotation.Text = "Create Rotation"
        Me.ToolTip1.SetToolTip(Me.btnCreateRotation, "Create Rotation")
        Me.btnCreateRotation.UseVisualStyleBackColor = True
        Me.btnCreateRotation.Visible = False
        '
        'lstStats
        '
        Me.lstStats.FormattingEnabled = True
        Me.lstStats.ItemHeight = 20
        Me.lstStats.Location = New System.Drawing.Point(1223, 129)
        Me.lstStats.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.lstStats.Name = "lstStats"
        Me.lstStats.Size = New System.Drawing.Size(10, 24)
        Me.lstStats.TabIndex = 334
        '
        'tbBtnExit
        '
        Me.tbBtnExit.AutoSize = False
        Me.tbBtnExit.BackgroundImage = CType(resources.GetObject("tbBtnExit.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnExit.Text = "ToolStripButton1"
        Me.tbBtnExit.ToolTipText = "Exit"
        '
        'tbTxtTeamName
        '
        Me.tbTxtTeamName.BackColor = System.Drawing.Color.Black
        Me.tbTxtTeamName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtTeamName.ForeColor = System.Drawing.Color.White
        Me.tbTxtTeamName.Name = "tbTxtTeamName"
        Me.tbTxtTeamName.Size = New System.Drawing.Size(281, 55)
        '
        'tbCboTeams
        '
        Me.tbCboTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbCboTeams.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tbCboTeams.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbCboTeams.Name = "tbCboTeams"
        Me.tbCboTeams.Size = New System.Drawing.Size(281, 55)
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.BackColor = System.Drawing.Color.White
        Me.tbTxtInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbTxtInfo.ForeColor = System.Drawing.Color.Black
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.Size = New System.Drawing.Size(281, 55)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(112, 52)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbTxtTeamName, Me.tbCboTeams, Me.tbTxtInfo, Me.ProgressBar1, Me.tbBtnDisplayRotation, Me.ToolStripButton1, Me.tbBtnDisplayPlayer})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 51)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1284, 55)
        Me.ToolStrip1.TabIndex = 294
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnDisplayRotation
        '
        Me.tbBtnDisplayRotation.AutoSize = False
        Me.tbBtnDisplayRotation.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnDisplayRotation.Image = CType(resources.GetObject("tbBtnDisplayRotation.Image"), System.Drawing.Image)
        Me.tbBtnDisplayRotation.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnDisplayRotation.Name = "tbBtnDisplayRotation"
        Me.tbBtnDisplayRotation.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnDisplayRotation.Text = "Status"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.DropDownButtonWidth = 25
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoCreateRotationToolStripMenuItem, Me.CreateRotationForAllTeamsToolStripMenuItem})
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(60, 42)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Auto-Create Rotations"
        '
        'AutoCreateRotationToolStripMenuItem
        '
        Me.AutoCreateRotationToolStripMenuItem.Image = CType(resources.GetObject("AutoCreateRotationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AutoCreateRotationToolStripMenuItem.Name = "AutoCreateRotationToolStripMenuItem"
        Me.AutoCreateRotationToolStripMenuItem.Size = New System.Drawing.Size(363, 36)
        Me.AutoCreateRotationToolStripMenuItem.Text = "Create Rotation for This Team"
        '
        'CreateRotationForAllTeamsToolStripMenuItem
        '
        Me.CreateRotationForAllTeamsToolStripMenuItem.Image = CType(resources.GetObject("CreateRotationForAllTeamsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreateRotationForAllTeamsToolStripMenuItem.Name = "CreateRotationForAllTeamsToolStripMenuItem"
        Me.CreateRotationForAllTeamsToolStripMenuItem.Size = New System.Drawing.Size(363, 36)
        Me.CreateRotationForAllTeamsToolStripMenuItem.Text = "Create Rotation for All Teams"
        '
        'tbBtnDisplayPlayer
        '
        Me.tbBtnDisplayPlayer.AutoSize = False
        Me.tbBtnDisplayPlayer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnDisplayPlayer.Image = CType(resources.GetObject("tbBtnDisplayPlayer.Image"), System.Drawing.Image)
        Me.tbBtnDisplayPlayer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnDisplayPlayer.Name = "tbBtnDisplayPlayer"
        Me.tbBtnDisplayPlayer.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnDisplayPlayer.ToolTipText = "Display Player"
        '
        'frmRotation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 701)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.lblCurrentTeamNumber)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lstStats)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmRotation"
        Me.ShowInTaskbar = False
        Me.Text = "Rotation Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
