Partial Class frmLineups
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLineups))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblVisitor = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lstVisitor = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboPresetV = New System.Windows.Forms.ComboBox()
        Me.txtVLineupName = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV9 = New System.Windows.Forms.Button()
        Me.lblV9 = New System.Windows.Forms.Label()
        Me.cboPosV9 = New System.Windows.Forms.ComboBox()
        Me.lblRatV9 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV8 = New System.Windows.Forms.Button()
        Me.lblV8 = New System.Windows.Forms.Label()
        Me.cboPosV8 = New System.Windows.Forms.ComboBox()
        Me.lblRatV8 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV7 = New System.Windows.Forms.Button()
        Me.lblV7 = New System.Windows.Forms.Label()
        Me.cboPosV7 = New System.Windows.Forms.ComboBox()
        Me.lblRatV7 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV6 = New System.Windows.Forms.Button()
        Me.lblV6 = New System.Windows.Forms.Label()
        Me.cboPosV6 = New System.Windows.Forms.ComboBox()
        Me.lblRatV6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV5 = New System.Windows.Forms.Button()
        Me.lblV5 = New System.Windows.Forms.Label()
        Me.cboPosV5 = New System.Windows.Forms.ComboBox()
        Me.lblRatV5 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV4 = New System.Windows.Forms.Button()
        Me.lblV4 = New System.Windows.Forms.Label()
        Me.cboPosV4 = New System.Windows.Forms.ComboBox()
        Me.lblRatV4 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV3 = New System.Windows.Forms.Button()
        Me.lblV3 = New System.Windows.Forms.Label()
        Me.cboPosV3 = New System.Windows.Forms.ComboBox()
        Me.lblRatV3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV2 = New System.Windows.Forms.Button()
        Me.lblV2 = New System.Windows.Forms.Label()
        Me.cboPosV2 = New System.Windows.Forms.ComboBox()
        Me.lblRatV2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnV1 = New System.Windows.Forms.Button()
        Me.lblV1 = New System.Windows.Forms.Label()
        Me.cboPosV1 = New System.Windows.Forms.ComboBox()
        Me.lblRatV1 = New System.Windows.Forms.Label()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPositions = New System.Windows.Forms.Label()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPositionGms = New System.Windows.Forms.Label()
        Me.lstPositionGms = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLineupL = New System.Windows.Forms.Label()
        Me.lstLineupsL = New System.Windows.Forms.ListBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLineupR = New System.Windows.Forms.Label()
        Me.lstLineupsR = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHittingL = New System.Windows.Forms.Label()
        Me.lstHittingL = New System.Windows.Forms.ListBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblHittingR = New System.Windows.Forms.Label()
        Me.lstHittingR = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPitching = New System.Windows.Forms.Label()
        Me.lstPitching = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDisplayPlayer = New System.Windows.Forms.Button()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnCreateLineups = New System.Windows.Forms.Button()
        Me.chkUseDH = New System.Windows.Forms.CheckBox()
        Me.numLineups = New System.Windows.Forms.NumericUpDown()
        Me.btnCheck = New System.Windows.Forms.Button()
        Me.DblBufferedTable1 = New BrileNex.DblBufferedTable()
        Me.lblPos8 = New System.Windows.Forms.Label()
        Me.lblPos6 = New System.Windows.Forms.Label()
        Me.lblPos2 = New System.Windows.Forms.Label()
        Me.lblPos3 = New System.Windows.Forms.Label()
        Me.lblPos4 = New System.Windows.Forms.Label()
        Me.lblPos9 = New System.Windows.Forms.Label()
        Me.lblPos7 = New System.Windows.Forms.Label()
        Me.lblPos5 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblLeague = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSave = New System.Windows.Forms.ToolStripButton()
        Me.tbCboTeams = New System.Windows.Forms.ToolStripComboBox()
        Me.btnHelp = New System.Windows.Forms.ToolStripButton()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNull = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        CType(Me.numLineups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DblBufferedTable1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 12.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblVisitor, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMessage, 2, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.lstVisitor, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel24, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel23, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel18, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.DblBufferedTable1, 4, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 33)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 18
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.555555!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1434, 834)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblVisitor
        '
        Me.lblVisitor.AutoSize = True
        Me.lblVisitor.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblVisitor, 2)
        Me.lblVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisitor.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblVisitor.Location = New System.Drawing.Point(5, 92)
        Me.lblVisitor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVisitor.Name = "lblVisitor"
        Me.lblVisitor.Size = New System.Drawing.Size(986, 46)
        Me.lblVisitor.TabIndex = 26
        Me.lblVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMessage
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtMessage, 3)
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Location = New System.Drawing.Point(999, 738)
        Me.txtMessage.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.TableLayoutPanel1.SetRowSpan(Me.txtMessage, 2)
        Me.txtMessage.Size = New System.Drawing.Size(419, 94)
        Me.txtMessage.TabIndex = 33
        '
        'lstVisitor
        '
        Me.lstVisitor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVisitor.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstVisitor.FormattingEnabled = True
        Me.lstVisitor.ItemHeight = 24
        Me.lstVisitor.Location = New System.Drawing.Point(573, 695)
        Me.lstVisitor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lstVisitor.Name = "lstVisitor"
        Me.TableLayoutPanel1.SetRowSpan(Me.lstVisitor, 2)
        Me.lstVisitor.Size = New System.Drawing.Size(418, 82)
        Me.lstVisitor.TabIndex = 37
        Me.lstVisitor.Tag = "V"
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel24, 2)
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.cboPresetV, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.txtVLineupName, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel10, 1, 10)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel9, 1, 9)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel8, 1, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel7, 1, 7)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel6, 1, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel5, 1, 5)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel4, 1, 4)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel3, 1, 3)
        Me.TableLayoutPanel24.Controls.Add(Me.TableLayoutPanel2, 1, 3)
        Me.TableLayoutPanel24.Controls.Add(Me.TabControl, 0, 2)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(5, 140)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 12
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel24, 12)
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.692307!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(986, 548)
        Me.TableLayoutPanel24.TabIndex = 39
        '
        'cboPresetV
        '
        Me.cboPresetV.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPresetV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPresetV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPresetV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPresetV.ForeColor = System.Drawing.Color.White
        Me.cboPresetV.FormattingEnabled = True
        Me.cboPresetV.Location = New System.Drawing.Point(4, 2)
        Me.cboPresetV.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.cboPresetV.Name = "cboPresetV"
        Me.cboPresetV.Size = New System.Drawing.Size(485, 33)
        Me.cboPresetV.TabIndex = 0
        '
        'txtVLineupName
        '
        Me.txtVLineupName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtVLineupName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVLineupName.Location = New System.Drawing.Point(4, 50)
        Me.txtVLineupName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVLineupName.Name = "txtVLineupName"
        Me.txtVLineupName.Size = New System.Drawing.Size(485, 31)
        Me.txtVLineupName.TabIndex = 35
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 4
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.btnV9, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblV9, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.cboPosV9, 2, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.lblRatV9, 3, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(497, 497)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(485, 49)
        Me.TableLayoutPanel10.TabIndex = 10
        '
        'btnV9
        '
        Me.btnV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV9.ForeColor = System.Drawing.Color.White
        Me.btnV9.Image = CType(resources.GetObject("btnV9.Image"), System.Drawing.Image)
        Me.btnV9.Location = New System.Drawing.Point(0, 0)
        Me.btnV9.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV9.Name = "btnV9"
        Me.btnV9.Size = New System.Drawing.Size(48, 49)
        Me.btnV9.TabIndex = 3
        Me.btnV9.Tag = "9"
        Me.btnV9.Text = "9"
        Me.btnV9.UseVisualStyleBackColor = True
        '
        'lblV9
        '
        Me.lblV9.AutoSize = True
        Me.lblV9.BackColor = System.Drawing.Color.White
        Me.lblV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV9.Location = New System.Drawing.Point(52, 0)
        Me.lblV9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV9.Name = "lblV9"
        Me.lblV9.Size = New System.Drawing.Size(234, 49)
        Me.lblV9.TabIndex = 3
        Me.lblV9.Tag = "9"
        Me.lblV9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV9
        '
        Me.cboPosV9.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV9.ForeColor = System.Drawing.Color.White
        Me.cboPosV9.FormattingEnabled = True
        Me.cboPosV9.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV9.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV9.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV9.Name = "cboPosV9"
        Me.cboPosV9.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV9.TabIndex = 3
        Me.cboPosV9.Tag = "9"
        '
        'lblRatV9
        '
        Me.lblRatV9.AutoSize = True
        Me.lblRatV9.BackColor = System.Drawing.Color.White
        Me.lblRatV9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV9.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV9.Name = "lblRatV9"
        Me.lblRatV9.Size = New System.Drawing.Size(115, 49)
        Me.lblRatV9.TabIndex = 3
        Me.lblRatV9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.btnV8, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.lblV8, 1, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.cboPosV8, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.lblRatV8, 3, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(497, 452)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel9.TabIndex = 9
        '
        'btnV8
        '
        Me.btnV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV8.ForeColor = System.Drawing.Color.White
        Me.btnV8.Image = CType(resources.GetObject("btnV8.Image"), System.Drawing.Image)
        Me.btnV8.Location = New System.Drawing.Point(0, 0)
        Me.btnV8.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV8.Name = "btnV8"
        Me.btnV8.Size = New System.Drawing.Size(48, 41)
        Me.btnV8.TabIndex = 3
        Me.btnV8.Tag = "8"
        Me.btnV8.Text = "8"
        Me.btnV8.UseVisualStyleBackColor = True
        '
        'lblV8
        '
        Me.lblV8.AutoSize = True
        Me.lblV8.BackColor = System.Drawing.Color.White
        Me.lblV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV8.Location = New System.Drawing.Point(52, 0)
        Me.lblV8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV8.Name = "lblV8"
        Me.lblV8.Size = New System.Drawing.Size(234, 41)
        Me.lblV8.TabIndex = 3
        Me.lblV8.Tag = "8"
        Me.lblV8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV8
        '
        Me.cboPosV8.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV8.ForeColor = System.Drawing.Color.White
        Me.cboPosV8.FormattingEnabled = True
        Me.cboPosV8.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV8.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV8.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV8.Name = "cboPosV8"
        Me.cboPosV8.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV8.TabIndex = 3
        Me.cboPosV8.Tag = "8"
        '
        'lblRatV8
        '
        Me.lblRatV8.AutoSize = True
        Me.lblRatV8.BackColor = System.Drawing.Color.White
        Me.lblRatV8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV8.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV8.Name = "lblRatV8"
        Me.lblRatV8.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV8.TabIndex = 3
        Me.lblRatV8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.btnV7, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblV7, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.cboPosV7, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.lblRatV7, 3, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(497, 407)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel8.TabIndex = 8
        '
        'btnV7
        '
        Me.btnV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV7.ForeColor = System.Drawing.Color.White
        Me.btnV7.Image = CType(resources.GetObject("btnV7.Image"), System.Drawing.Image)
        Me.btnV7.Location = New System.Drawing.Point(0, 0)
        Me.btnV7.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV7.Name = "btnV7"
        Me.btnV7.Size = New System.Drawing.Size(48, 41)
        Me.btnV7.TabIndex = 3
        Me.btnV7.Tag = "7"
        Me.btnV7.Text = "7"
        Me.btnV7.UseVisualStyleBackColor = True
        '
        'lblV7
        '
        Me.lblV7.AutoSize = True
        Me.lblV7.BackColor = System.Drawing.Color.White
        Me.lblV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV7.Location = New System.Drawing.Point(52, 0)
        Me.lblV7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV7.Name = "lblV7"
        Me.lblV7.Size = New System.Drawing.Size(234, 41)
        Me.lblV7.TabIndex = 3
        Me.lblV7.Tag = "7"
        Me.lblV7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV7
        '
        Me.cboPosV7.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV7.ForeColor = System.Drawing.Color.White
        Me.cboPosV7.FormattingEnabled = True
        Me.cboPosV7.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV7.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV7.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV7.Name = "cboPosV7"
        Me.cboPosV7.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV7.TabIndex = 3
        Me.cboPosV7.Tag = "7"
        '
        'lblRatV7
        '
        Me.lblRatV7.AutoSize = True
        Me.lblRatV7.BackColor = System.Drawing.Color.White
        Me.lblRatV7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV7.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV7.Name = "lblRatV7"
        Me.lblRatV7.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV7.TabIndex = 3
        Me.lblRatV7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.btnV6, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblV6, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.cboPosV6, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblRatV6, 3, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(497, 362)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel7.TabIndex = 7
        '
        'btnV6
        '
        Me.btnV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV6.ForeColor = System.Drawing.Color.White
        Me.btnV6.Image = CType(resources.GetObject("btnV6.Image"), System.Drawing.Image)
        Me.btnV6.Location = New System.Drawing.Point(0, 0)
        Me.btnV6.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV6.Name = "btnV6"
        Me.btnV6.Size = New System.Drawing.Size(48, 41)
        Me.btnV6.TabIndex = 3
        Me.btnV6.Tag = "6"
        Me.btnV6.Text = "6"
        Me.btnV6.UseVisualStyleBackColor = True
        '
        'lblV6
        '
        Me.lblV6.AutoSize = True
        Me.lblV6.BackColor = System.Drawing.Color.White
        Me.lblV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV6.Location = New System.Drawing.Point(52, 0)
        Me.lblV6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV6.Name = "lblV6"
        Me.lblV6.Size = New System.Drawing.Size(234, 41)
        Me.lblV6.TabIndex = 3
        Me.lblV6.Tag = "6"
        Me.lblV6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV6
        '
        Me.cboPosV6.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV6.ForeColor = System.Drawing.Color.White
        Me.cboPosV6.FormattingEnabled = True
        Me.cboPosV6.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV6.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV6.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV6.Name = "cboPosV6"
        Me.cboPosV6.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV6.TabIndex = 3
        Me.cboPosV6.Tag = "6"
        '
        'lblRatV6
        '
        Me.lblRatV6.AutoSize = True
        Me.lblRatV6.BackColor = System.Drawing.Color.White
        Me.lblRatV6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV6.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV6.Name = "lblRatV6"
        Me.lblRatV6.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV6.TabIndex = 3
        Me.lblRatV6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 4
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.btnV5, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblV5, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.cboPosV5, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblRatV5, 3, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(497, 317)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel6.TabIndex = 6
        '
        'btnV5
        '
        Me.btnV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV5.ForeColor = System.Drawing.Color.White
        Me.btnV5.Image = CType(resources.GetObject("btnV5.Image"), System.Drawing.Image)
        Me.btnV5.Location = New System.Drawing.Point(0, 0)
        Me.btnV5.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV5.Name = "btnV5"
        Me.btnV5.Size = New System.Drawing.Size(48, 41)
        Me.btnV5.TabIndex = 3
        Me.btnV5.Tag = "5"
        Me.btnV5.Text = "5"
        Me.btnV5.UseVisualStyleBackColor = True
        '
        'lblV5
        '
        Me.lblV5.AutoSize = True
        Me.lblV5.BackColor = System.Drawing.Color.White
        Me.lblV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV5.Location = New System.Drawing.Point(52, 0)
        Me.lblV5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV5.Name = "lblV5"
        Me.lblV5.Size = New System.Drawing.Size(234, 41)
        Me.lblV5.TabIndex = 3
        Me.lblV5.Tag = "5"
        Me.lblV5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV5
        '
        Me.cboPosV5.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV5.ForeColor = System.Drawing.Color.White
        Me.cboPosV5.FormattingEnabled = True
        Me.cboPosV5.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV5.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV5.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV5.Name = "cboPosV5"
        Me.cboPosV5.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV5.TabIndex = 3
        Me.cboPosV5.Tag = "5"
        '
        'lblRatV5
        '
        Me.lblRatV5.AutoSize = True
        Me.lblRatV5.BackColor = System.Drawing.Color.White
        Me.lblRatV5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV5.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV5.Name = "lblRatV5"
        Me.lblRatV5.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV5.TabIndex = 3
        Me.lblRatV5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnV4, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblV4, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.cboPosV4, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.lblRatV4, 3, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(497, 272)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel5.TabIndex = 5
        '
        'btnV4
        '
        Me.btnV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV4.ForeColor = System.Drawing.Color.White
        Me.btnV4.Image = CType(resources.GetObject("btnV4.Image"), System.Drawing.Image)
        Me.btnV4.Location = New System.Drawing.Point(0, 0)
        Me.btnV4.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV4.Name = "btnV4"
        Me.btnV4.Size = New System.Drawing.Size(48, 41)
        Me.btnV4.TabIndex = 3
        Me.btnV4.Tag = "4"
        Me.btnV4.Text = "4"
        Me.btnV4.UseVisualStyleBackColor = True
        '
        'lblV4
        '
        Me.lblV4.AutoSize = True
        Me.lblV4.BackColor = System.Drawing.Color.White
        Me.lblV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV4.Location = New System.Drawing.Point(52, 0)
        Me.lblV4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV4.Name = "lblV4"
        Me.lblV4.Size = New System.Drawing.Size(234, 41)
        Me.lblV4.TabIndex = 3
        Me.lblV4.Tag = "4"
        Me.lblV4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV4
        '
        Me.cboPosV4.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV4.ForeColor = System.Drawing.Color.White
        Me.cboPosV4.FormattingEnabled = True
        Me.cboPosV4.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV4.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV4.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV4.Name = "cboPosV4"
        Me.cboPosV4.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV4.TabIndex = 3
        Me.cboPosV4.Tag = "4"
        '
        'lblRatV4
        '
        Me.lblRatV4.AutoSize = True
        Me.lblRatV4.BackColor = System.Drawing.Color.White
        Me.lblRatV4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV4.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV4.Name = "lblRatV4"
        Me.lblRatV4.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV4.TabIndex = 3
        Me.lblRatV4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 4
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnV3, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblV3, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.cboPosV3, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblRatV3, 3, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(497, 227)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'btnV3
        '
        Me.btnV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV3.ForeColor = System.Drawing.Color.White
        Me.btnV3.Image = CType(resources.GetObject("btnV3.Image"), System.Drawing.Image)
        Me.btnV3.Location = New System.Drawing.Point(0, 0)
        Me.btnV3.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV3.Name = "btnV3"
        Me.btnV3.Size = New System.Drawing.Size(48, 41)
        Me.btnV3.TabIndex = 3
        Me.btnV3.Tag = "3"
        Me.btnV3.Text = "3"
        Me.btnV3.UseVisualStyleBackColor = True
        '
        'lblV3
        '
        Me.lblV3.AutoSize = True
        Me.lblV3.BackColor = System.Drawing.Color.White
        Me.lblV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV3.Location = New System.Drawing.Point(52, 0)
        Me.lblV3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV3.Name = "lblV3"
        Me.lblV3.Size = New System.Drawing.Size(234, 41)
        Me.lblV3.TabIndex = 3
        Me.lblV3.Tag = "3"
        Me.lblV3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV3
        '
        Me.cboPosV3.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV3.ForeColor = System.Drawing.Color.White
        Me.cboPosV3.FormattingEnabled = True
        Me.cboPosV3.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV3.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV3.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV3.Name = "cboPosV3"
        Me.cboPosV3.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV3.TabIndex = 3
        Me.cboPosV3.Tag = "3"
        '
        'lblRatV3
        '
        Me.lblRatV3.AutoSize = True
        Me.lblRatV3.BackColor = System.Drawing.Color.White
        Me.lblRatV3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV3.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV3.Name = "lblRatV3"
        Me.lblRatV3.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV3.TabIndex = 3
        Me.lblRatV3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnV2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblV2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cboPosV2, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRatV2, 3, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(497, 182)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'btnV2
        '
        Me.btnV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV2.ForeColor = System.Drawing.Color.White
        Me.btnV2.Image = CType(resources.GetObject("btnV2.Image"), System.Drawing.Image)
        Me.btnV2.Location = New System.Drawing.Point(0, 0)
        Me.btnV2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV2.Name = "btnV2"
        Me.btnV2.Size = New System.Drawing.Size(48, 41)
        Me.btnV2.TabIndex = 3
        Me.btnV2.Tag = "2"
        Me.btnV2.Text = "2"
        Me.btnV2.UseVisualStyleBackColor = True
        '
        'lblV2
        '
        Me.lblV2.AutoSize = True
        Me.lblV2.BackColor = System.Drawing.Color.White
        Me.lblV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV2.Location = New System.Drawing.Point(52, 0)
        Me.lblV2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV2.Name = "lblV2"
        Me.lblV2.Size = New System.Drawing.Size(234, 41)
        Me.lblV2.TabIndex = 3
        Me.lblV2.Tag = "2"
        Me.lblV2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV2
        '
        Me.cboPosV2.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV2.ForeColor = System.Drawing.Color.White
        Me.cboPosV2.FormattingEnabled = True
        Me.cboPosV2.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV2.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV2.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV2.Name = "cboPosV2"
        Me.cboPosV2.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV2.TabIndex = 3
        Me.cboPosV2.Tag = "2"
        '
        'lblRatV2
        '
        Me.lblRatV2.AutoSize = True
        Me.lblRatV2.BackColor = System.Drawing.Color.White
        Me.lblRatV2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV2.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV2.Name = "lblRatV2"
        Me.lblRatV2.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV2.TabIndex = 3
        Me.lblRatV2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnV1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblV1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cboPosV1, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblRatV1, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(497, 137)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(485, 41)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'btnV1
        '
        Me.btnV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnV1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnV1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnV1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnV1.ForeColor = System.Drawing.Color.White
        Me.btnV1.Image = CType(resources.GetObject("btnV1.Image"), System.Drawing.Image)
        Me.btnV1.Location = New System.Drawing.Point(0, 0)
        Me.btnV1.Margin = New System.Windows.Forms.Padding(0)
        Me.btnV1.Name = "btnV1"
        Me.btnV1.Size = New System.Drawing.Size(48, 41)
        Me.btnV1.TabIndex = 3
        Me.btnV1.Tag = "1"
        Me.btnV1.Text = "1"
        Me.btnV1.UseVisualStyleBackColor = True
        '
        'lblV1
        '
        Me.lblV1.AutoSize = True
        Me.lblV1.BackColor = System.Drawing.Color.White
        Me.lblV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblV1.Location = New System.Drawing.Point(52, 0)
        Me.lblV1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblV1.Name = "lblV1"
        Me.lblV1.Size = New System.Drawing.Size(234, 41)
        Me.lblV1.TabIndex = 3
        Me.lblV1.Tag = "1"
        Me.lblV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPosV1
        '
        Me.cboPosV1.BackColor = System.Drawing.Color.DarkGreen
        Me.cboPosV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPosV1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPosV1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPosV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPosV1.ForeColor = System.Drawing.Color.White
        Me.cboPosV1.FormattingEnabled = True
        Me.cboPosV1.Items.AddRange(New Object() {"Pos", "P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF", "DH"})
        Me.cboPosV1.Location = New System.Drawing.Point(290, 0)
        Me.cboPosV1.Margin = New System.Windows.Forms.Padding(0)
        Me.cboPosV1.Name = "cboPosV1"
        Me.cboPosV1.Size = New System.Drawing.Size(72, 33)
        Me.cboPosV1.TabIndex = 3
        Me.cboPosV1.Tag = "1"
        '
        'lblRatV1
        '
        Me.lblRatV1.AutoSize = True
        Me.lblRatV1.BackColor = System.Drawing.Color.White
        Me.lblRatV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRatV1.Location = New System.Drawing.Point(366, 0)
        Me.lblRatV1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRatV1.Name = "lblRatV1"
        Me.lblRatV1.Size = New System.Drawing.Size(115, 41)
        Me.lblRatV1.TabIndex = 3
        Me.lblRatV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage7)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage6)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(3, 93)
        Me.TabControl.Name = "TabControl"
        Me.TableLayoutPanel24.SetRowSpan(Me.TabControl, 10)
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(487, 452)
        Me.TabControl.TabIndex = 163
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel11)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(479, 414)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Position Rat"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.lblPositions, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.List1, 0, 1)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(473, 408)
        Me.TableLayoutPanel11.TabIndex = 181
        '
        'lblPositions
        '
        Me.lblPositions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPositions.AutoSize = True
        Me.lblPositions.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPositions.Location = New System.Drawing.Point(3, 0)
        Me.lblPositions.Name = "lblPositions"
        Me.lblPositions.Size = New System.Drawing.Size(467, 40)
        Me.lblPositions.TabIndex = 81
        '
        'List1
        '
        Me.List1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.List1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.HorizontalScrollbar = True
        Me.List1.ItemHeight = 22
        Me.List1.Location = New System.Drawing.Point(3, 43)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(467, 356)
        Me.List1.TabIndex = 78
        Me.List1.Tag = "V"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel12)
        Me.TabPage7.Location = New System.Drawing.Point(4, 34)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(479, 414)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Position Gms"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.lblPositionGms, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lstPositionGms, 0, 1)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(479, 414)
        Me.TableLayoutPanel12.TabIndex = 181
        '
        'lblPositionGms
        '
        Me.lblPositionGms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPositionGms.AutoSize = True
        Me.lblPositionGms.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPositionGms.Location = New System.Drawing.Point(3, 0)
        Me.lblPositionGms.Name = "lblPositionGms"
        Me.lblPositionGms.Size = New System.Drawing.Size(473, 41)
        Me.lblPositionGms.TabIndex = 83
        Me.lblPositionGms.Text = "Label11"
        '
        'lstPositionGms
        '
        Me.lstPositionGms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstPositionGms.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPositionGms.HorizontalScrollbar = True
        Me.lstPositionGms.ItemHeight = 22
        Me.lstPositionGms.Location = New System.Drawing.Point(3, 44)
        Me.lstPositionGms.Name = "lstPositionGms"
        Me.lstPositionGms.Size = New System.Drawing.Size(473, 356)
        Me.lstPositionGms.TabIndex = 82
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel13)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(479, 414)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Lineup Slots L"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.lblLineupL, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.lstLineupsL, 0, 1)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(479, 414)
        Me.TableLayoutPanel13.TabIndex = 181
        '
        'lblLineupL
        '
        Me.lblLineupL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLineupL.AutoSize = True
        Me.lblLineupL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineupL.Location = New System.Drawing.Point(3, 0)
        Me.lblLineupL.Name = "lblLineupL"
        Me.lblLineupL.Size = New System.Drawing.Size(473, 41)
        Me.lblLineupL.TabIndex = 80
        Me.lblLineupL.Text = "Label11"
        '
        'lstLineupsL
        '
        Me.lstLineupsL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstLineupsL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLineupsL.HorizontalScrollbar = True
        Me.lstLineupsL.ItemHeight = 22
        Me.lstLineupsL.Location = New System.Drawing.Point(3, 44)
        Me.lstLineupsL.Name = "lstLineupsL"
        Me.lstLineupsL.Size = New System.Drawing.Size(473, 356)
        Me.lstLineupsL.TabIndex = 79
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel14)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(479, 414)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Lineup Slots R"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 1
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.lblLineupR, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.lstLineupsR, 0, 1)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(479, 414)
        Me.TableLayoutPanel14.TabIndex = 181
        '
        'lblLineupR
        '
        Me.lblLineupR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLineupR.AutoSize = True
        Me.lblLineupR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLineupR.Location = New System.Drawing.Point(3, 0)
        Me.lblLineupR.Name = "lblLineupR"
        Me.lblLineupR.Size = New System.Drawing.Size(473, 41)
        Me.lblLineupR.TabIndex = 81
        Me.lblLineupR.Text = "Label11"
        '
        'lstLineupsR
        '
        Me.lstLineupsR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstLineupsR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLineupsR.HorizontalScrollbar = True
        Me.lstLineupsR.ItemHeight = 22
        Me.lstLineupsR.Location = New System.Drawing.Point(3, 44)
        Me.lstLineupsR.Name = "lstLineupsR"
        Me.lstLineupsR.Size = New System.Drawing.Size(473, 356)
        Me.lstLineupsR.TabIndex = 80
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel15)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(479, 414)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Hitting L"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.lblHittingL, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.lstHittingL, 0, 1)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(479, 414)
        Me.TableLayoutPanel15.TabIndex = 181
        '
        'lblHittingL
        '
        Me.lblHittingL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHittingL.AutoSize = True
        Me.lblHittingL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHittingL.Location = New System.Drawing.Point(3, 0)
        Me.lblHittingL.Name = "lblHittingL"
        Me.lblHittingL.Size = New System.Drawing.Size(473, 41)
        Me.lblHittingL.TabIndex = 82
        Me.lblHittingL.Text = "Label11"
        Me.ToolTip1.SetToolTip(Me.lblHittingL, "Avg  AB  DO  TR  HR  RBI  SB")
        '
        'lstHittingL
        '
        Me.lstHittingL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstHittingL.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHittingL.HorizontalScrollbar = True
        Me.lstHittingL.ItemHeight = 22
        Me.lstHittingL.Location = New System.Drawing.Point(3, 44)
        Me.lstHittingL.Name = "lstHittingL"
        Me.lstHittingL.Size = New System.Drawing.Size(473, 356)
        Me.lstHittingL.TabIndex = 79
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel16)
        Me.TabPage6.Location = New System.Drawing.Point(4, 34)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(479, 414)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Hitting R"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 1
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.lblHittingR, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.lstHittingR, 0, 1)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(479, 414)
        Me.TableLayoutPanel16.TabIndex = 181
        '
        'lblHittingR
        '
        Me.lblHittingR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHittingR.AutoSize = True
        Me.lblHittingR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHittingR.Location = New System.Drawing.Point(3, 0)
        Me.lblHittingR.Name = "lblHittingR"
        Me.lblHittingR.Size = New System.Drawing.Size(473, 41)
        Me.lblHittingR.TabIndex = 84
        Me.lblHittingR.Text = "Label11"
        Me.ToolTip1.SetToolTip(Me.lblHittingR, "Avg  AB  DO  TR  HR  RBI  CS")
        '
        'lstHittingR
        '
        Me.lstHittingR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstHittingR.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHittingR.HorizontalScrollbar = True
        Me.lstHittingR.ItemHeight = 22
        Me.lstHittingR.Location = New System.Drawing.Point(3, 44)
        Me.lstHittingR.Name = "lstHittingR"
        Me.lstHittingR.Size = New System.Drawing.Size(473, 356)
        Me.lstHittingR.TabIndex = 83
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel17)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(479, 414)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Pitching"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 1
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.lblPitching, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.lstPitching, 0, 1)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 2
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(479, 414)
        Me.TableLayoutPanel17.TabIndex = 181
        '
        'lblPitching
        '
        Me.lblPitching.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPitching.AutoSize = True
        Me.lblPitching.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPitching.Location = New System.Drawing.Point(3, 0)
        Me.lblPitching.Name = "lblPitching"
        Me.lblPitching.Size = New System.Drawing.Size(473, 41)
        Me.lblPitching.TabIndex = 85
        Me.lblPitching.Text = "Label11"
        Me.ToolTip1.SetToolTip(Me.lblPitching, "W  L  Sv  ERA   IP   G  GS  BB  SO  H  HR")
        '
        'lstPitching
        '
        Me.lstPitching.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstPitching.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPitching.HorizontalScrollbar = True
        Me.lstPitching.ItemHeight = 22
        Me.lstPitching.Location = New System.Drawing.Point(3, 44)
        Me.lstPitching.Name = "lstPitching"
        Me.lstPitching.Size = New System.Drawing.Size(473, 356)
        Me.lstPitching.TabIndex = 79
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 3
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.btnDisplayPlayer, 1, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(1, 690)
        Me.TableLayoutPanel23.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 1
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(568, 46)
        Me.TableLayoutPanel23.TabIndex = 36
        '
        'btnDisplayPlayer
        '
        Me.btnDisplayPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDisplayPlayer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDisplayPlayer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnDisplayPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisplayPlayer.Location = New System.Drawing.Point(227, 0)
        Me.btnDisplayPlayer.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDisplayPlayer.Name = "btnDisplayPlayer"
        Me.btnDisplayPlayer.Size = New System.Drawing.Size(170, 46)
        Me.btnDisplayPlayer.TabIndex = 38
        Me.btnDisplayPlayer.Text = "Display Player"
        Me.ToolTip1.SetToolTip(Me.btnDisplayPlayer, "Display Player")
        Me.btnDisplayPlayer.UseVisualStyleBackColor = True
        Me.btnDisplayPlayer.Visible = False
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel18.ColumnCount = 2
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.Button1, 1, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.btnCreateLineups, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.chkUseDH, 1, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.numLineups, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.btnCheck, 0, 2)
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(999, 95)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 3
        Me.TableLayoutPanel1.SetRowSpan(Me.TableLayoutPanel18, 3)
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(207, 132)
        Me.TableLayoutPanel18.TabIndex = 181
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(106, 91)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 38)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Clear All"
        Me.ToolTip1.SetToolTip(Me.Button1, "Clear All Lineups")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnCreateLineups
        '
        Me.btnCreateLineups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel18.SetColumnSpan(Me.btnCreateLineups, 2)
        Me.btnCreateLineups.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnCreateLineups.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnCreateLineups.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCreateLineups.Location = New System.Drawing.Point(3, 3)
        Me.btnCreateLineups.Name = "btnCreateLineups"
        Me.btnCreateLineups.Size = New System.Drawing.Size(201, 38)
        Me.btnCreateLineups.TabIndex = 1
        Me.btnCreateLineups.Text = "Create Lineups"
        Me.ToolTip1.SetToolTip(Me.btnCreateLineups, "Create Lineups")
        Me.btnCreateLineups.UseVisualStyleBackColor = True
        '
        'chkUseDH
        '
        Me.chkUseDH.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUseDH.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkUseDH.AutoSize = True
        Me.chkUseDH.BackColor = System.Drawing.Color.LightCoral
        Me.chkUseDH.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.chkUseDH.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.chkUseDH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.chkUseDH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkUseDH.Location = New System.Drawing.Point(106, 47)
        Me.chkUseDH.Name = "chkUseDH"
        Me.chkUseDH.Size = New System.Drawing.Size(98, 38)
        Me.chkUseDH.TabIndex = 0
        Me.chkUseDH.Text = "Use DH"
        Me.chkUseDH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkUseDH.UseVisualStyleBackColor = False
        '
        'numLineups
        '
        Me.numLineups.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numLineups.Location = New System.Drawing.Point(3, 47)
        Me.numLineups.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numLineups.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numLineups.Name = "numLineups"
        Me.numLineups.Size = New System.Drawing.Size(97, 30)
        Me.numLineups.TabIndex = 2
        Me.numLineups.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numLineups.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnCheck
        '
        Me.btnCheck.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheck.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheck.Location = New System.Drawing.Point(3, 91)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Size = New System.Drawing.Size(97, 38)
        Me.btnCheck.TabIndex = 3
        Me.btnCheck.Text = "Check"
        Me.ToolTip1.SetToolTip(Me.btnCheck, "Check All Lineups")
        Me.btnCheck.UseVisualStyleBackColor = True
        '
        'DblBufferedTable1
        '
        Me.DblBufferedTable1.BackgroundImage = CType(resources.GetObject("DblBufferedTable1.BackgroundImage"), System.Drawing.Image)
        Me.DblBufferedTable1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DblBufferedTable1.ColumnCount = 12
        Me.TableLayoutPanel1.SetColumnSpan(Me.DblBufferedTable1, 2)
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.Controls.Add(Me.lblPos8, 4, 4)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos6, 3, 8)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos2, 5, 11)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos3, 8, 10)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos4, 6, 8)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos9, 7, 6)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos7, 2, 6)
        Me.DblBufferedTable1.Controls.Add(Me.lblPos5, 1, 10)
        Me.DblBufferedTable1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DblBufferedTable1.Location = New System.Drawing.Point(1000, 234)
        Me.DblBufferedTable1.Margin = New System.Windows.Forms.Padding(4)
        Me.DblBufferedTable1.Name = "DblBufferedTable1"
        Me.DblBufferedTable1.RowCount = 13
        Me.TableLayoutPanel1.SetRowSpan(Me.DblBufferedTable1, 10)
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.DblBufferedTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.DblBufferedTable1.Size = New System.Drawing.Size(418, 452)
        Me.DblBufferedTable1.TabIndex = 180
        '
        'lblPos8
        '
        Me.lblPos8.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos8, 3)
        Me.lblPos8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos8.ForeColor = System.Drawing.Color.White
        Me.lblPos8.Location = New System.Drawing.Point(140, 148)
        Me.lblPos8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos8.Name = "lblPos8"
        Me.lblPos8.Size = New System.Drawing.Size(94, 37)
        Me.lblPos8.TabIndex = 145
        Me.lblPos8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos6
        '
        Me.lblPos6.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos6, 3)
        Me.lblPos6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos6.ForeColor = System.Drawing.Color.White
        Me.lblPos6.Location = New System.Drawing.Point(106, 296)
        Me.lblPos6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos6.Name = "lblPos6"
        Me.lblPos6.Size = New System.Drawing.Size(94, 37)
        Me.lblPos6.TabIndex = 142
        Me.lblPos6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPos2
        '
        Me.lblPos2.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos2, 3)
        Me.lblPos2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos2.ForeColor = System.Drawing.Color.White
        Me.lblPos2.Location = New System.Drawing.Point(174, 407)
        Me.lblPos2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos2.Name = "lblPos2"
        Me.lblPos2.Size = New System.Drawing.Size(94, 37)
        Me.lblPos2.TabIndex = 143
        Me.lblPos2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPos3
        '
        Me.lblPos3.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos3, 3)
        Me.lblPos3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos3.ForeColor = System.Drawing.Color.White
        Me.lblPos3.Location = New System.Drawing.Point(276, 370)
        Me.lblPos3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos3.Name = "lblPos3"
        Me.lblPos3.Size = New System.Drawing.Size(94, 37)
        Me.lblPos3.TabIndex = 139
        Me.lblPos3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos4
        '
        Me.lblPos4.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos4, 3)
        Me.lblPos4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos4.ForeColor = System.Drawing.Color.White
        Me.lblPos4.Location = New System.Drawing.Point(208, 296)
        Me.lblPos4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos4.Name = "lblPos4"
        Me.lblPos4.Size = New System.Drawing.Size(94, 37)
        Me.lblPos4.TabIndex = 141
        Me.lblPos4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos9
        '
        Me.lblPos9.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos9, 3)
        Me.lblPos9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos9.ForeColor = System.Drawing.Color.White
        Me.lblPos9.Location = New System.Drawing.Point(242, 222)
        Me.lblPos9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos9.Name = "lblPos9"
        Me.lblPos9.Size = New System.Drawing.Size(94, 37)
        Me.lblPos9.TabIndex = 146
        Me.lblPos9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos7
        '
        Me.lblPos7.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos7, 3)
        Me.lblPos7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos7.ForeColor = System.Drawing.Color.White
        Me.lblPos7.Location = New System.Drawing.Point(72, 222)
        Me.lblPos7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos7.Name = "lblPos7"
        Me.lblPos7.Size = New System.Drawing.Size(94, 37)
        Me.lblPos7.TabIndex = 144
        Me.lblPos7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblPos5
        '
        Me.lblPos5.BackColor = System.Drawing.Color.Transparent
        Me.DblBufferedTable1.SetColumnSpan(Me.lblPos5, 3)
        Me.lblPos5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPos5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPos5.ForeColor = System.Drawing.Color.White
        Me.lblPos5.Location = New System.Drawing.Point(38, 370)
        Me.lblPos5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPos5.Name = "lblPos5"
        Me.lblPos5.Size = New System.Drawing.Size(94, 37)
        Me.lblPos5.TabIndex = 140
        Me.lblPos5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 25
        Me.ListBox1.Location = New System.Drawing.Point(32, 32)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(81, 4)
        Me.ListBox1.TabIndex = 37
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 25
        Me.ListBox2.Location = New System.Drawing.Point(123, 123)
        Me.ListBox2.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(81, 4)
        Me.ListBox2.TabIndex = 38
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1434, 33)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(55, 29)
        Me.mnuFile.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(128, 30)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'lblLeague
        '
        Me.lblLeague.AutoSize = True
        Me.lblLeague.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLeague.Location = New System.Drawing.Point(0, 33)
        Me.lblLeague.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLeague.Name = "lblLeague"
        Me.lblLeague.Size = New System.Drawing.Size(0, 25)
        Me.lblLeague.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbBtnSave, Me.tbCboTeams, Me.btnHelp, Me.tbTxtInfo, Me.ProgressBar1, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 58)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1434, 37)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.AutoSize = False
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnExit.Text = "ToolStripButton1"
        Me.tbBtnExit.ToolTipText = "Exit"
        '
        'tbBtnSave
        '
        Me.tbBtnSave.AutoSize = False
        Me.tbBtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnSave.Enabled = False
        Me.tbBtnSave.Image = CType(resources.GetObject("tbBtnSave.Image"), System.Drawing.Image)
        Me.tbBtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnSave.Name = "tbBtnSave"
        Me.tbBtnSave.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnSave.Text = "ToolStripButton1"
        Me.tbBtnSave.ToolTipText = "Save"
        '
        'tbCboTeams
        '
        Me.tbCboTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tbCboTeams.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbCboTeams.Name = "tbCboTeams"
        Me.tbCboTeams.Size = New System.Drawing.Size(250, 37)
        '
        'btnHelp
        '
        Me.btnHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnHelp.AutoSize = False
        Me.btnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(34, 42)
        Me.btnHelp.Text = "Help"
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.Size = New System.Drawing.Size(250, 37)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 34)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(34, 42)
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripButton1.ToolTipText = "Display Player"
        '
        'btnNull
        '
        Me.btnNull.Location = New System.Drawing.Point(213, 1230)
        Me.btnNull.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.btnNull.Name = "btnNull"
        Me.btnNull.Size = New System.Drawing.Size(51, 38)
        Me.btnNull.TabIndex = 39
        Me.btnNull.Text = "Button1"
        Me.btnNull.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'frmLineups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1434, 867)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblLeague)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.btnNull)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.Name = "frmLineups"
        Me.ShowInTaskbar = False
        Me.Text = "Lineup Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        CType(Me.numLineups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DblBufferedTable1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
