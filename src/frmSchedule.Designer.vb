Partial Class frmSchedule
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchedule))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnAutoSchedule = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.numGmsTotal = New System.Windows.Forms.NumericUpDown()
        Me.numGmsDiv = New System.Windows.Forms.NumericUpDown()
        Me.numGmsConf = New System.Windows.Forms.NumericUpDown()
        Me.numGmsNonConf = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSelectAllTm = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNumTeams = New System.Windows.Forms.TextBox()
        Me.txtNumDivisions = New System.Windows.Forms.TextBox()
        Me.txtNumConferences = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNumGmsScheduled = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnSelectNoneTm = New System.Windows.Forms.Button()
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.btnPlayThrough = New System.Windows.Forms.Button()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.tblHelp = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelpNextJump = New System.Windows.Forms.Button()
        Me.btnHelpPrevJump = New System.Windows.Forms.Button()
        Me.btnHelpNext = New System.Windows.Forms.Button()
        Me.btnHelpPrev = New System.Windows.Forms.Button()
        Me.btnHelpClose = New System.Windows.Forms.Button()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.lblPlayThrough = New System.Windows.Forms.Label()
        Me.lblGameCode = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numMonthsPerSeason = New System.Windows.Forms.NumericUpDown()
        Me.txtGenSchedStartDate = New System.Windows.Forms.TextBox()
        Me.btnGenSchedStartDate = New System.Windows.Forms.Button()
        Me.btnSelectNone = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.btnVisitor = New System.Windows.Forms.Button()
        Me.btnCloneSched = New System.Windows.Forms.Button()
        Me.btnSaveGameToSchedule = New System.Windows.Forms.Button()
        Me.btnDeleteGameFromSchedule = New System.Windows.Forms.Button()
        Me.btnDeleteSchedule = New System.Windows.Forms.Button()
        Me.chkLeague1 = New System.Windows.Forms.CheckBox()
        Me.chkLeague2 = New System.Windows.Forms.CheckBox()
        Me.btnUpdateNumberOfGames = New System.Windows.Forms.Button()
        Me.btnJumpTo = New System.Windows.Forms.Button()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportRetrosheetScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OriginalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsPlayedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbBtnPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.tbTxtLeagueName = New System.Windows.Forms.ToolStripTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbTxtSeason = New System.Windows.Forms.ToolStripTextBox()
        Me.tbLblSchedCurrentRecord = New System.Windows.Forms.ToolStripLabel()
        Me.tbTxtTeamInitials = New System.Windows.Forms.ToolStripTextBox()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.tbBtnDeleteAllGames = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnHelp = New System.Windows.Forms.ToolStripButton()
        Me.Calendar1 = New System.Windows.Forms.MonthCalendar()
        Me.lstTeams = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numSeriesLengthDiv = New System.Windows.Forms.NumericUpDown()
        Me.numSeriesLengthCnf = New System.Windows.Forms.NumericUpDown()
        Me.numSeriesLengthNonCnf = New System.Windows.Forms.NumericUpDown()
        Me.txtProposedGames = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtNumGmsScheduledHome = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstSched2 = New System.Windows.Forms.ListView()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rdoUseOriginalSched = New System.Windows.Forms.RadioButton()
        Me.rdoUseAsPlayedSched = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtFoundLabels = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTeams = New System.Windows.Forms.Label()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        CType(Me.numGmsTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGmsDiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGmsConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numGmsNonConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblHelp.SuspendLayout()
        CType(Me.numMonthsPerSeason, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.numSeriesLengthDiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSeriesLengthCnf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numSeriesLengthNonCnf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(144, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 37)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Games vs. Division Opp"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnAutoSchedule
        '
        Me.btnAutoSchedule.BackgroundImage = CType(resources.GetObject("btnAutoSchedule.BackgroundImage"), System.Drawing.Image)
        Me.btnAutoSchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAutoSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAutoSchedule.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnAutoSchedule.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnAutoSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoSchedule.Location = New System.Drawing.Point(708, 5)
        Me.btnAutoSchedule.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btnAutoSchedule.Name = "btnAutoSchedule"
        Me.btnAutoSchedule.Size = New System.Drawing.Size(139, 27)
        Me.btnAutoSchedule.TabIndex = 62
        Me.btnAutoSchedule.Text = "Auto-Schedule"
        Me.btnAutoSchedule.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 37)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Proposed Number of Games"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'numGmsTotal
        '
        Me.numGmsTotal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numGmsTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numGmsTotal.Location = New System.Drawing.Point(708, 42)
        Me.numGmsTotal.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numGmsTotal.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numGmsTotal.Name = "numGmsTotal"
        Me.numGmsTotal.Size = New System.Drawing.Size(139, 30)
        Me.numGmsTotal.TabIndex = 64
        Me.numGmsTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numGmsTotal.Value = New Decimal(New Integer() {162, 0, 0, 0})
        Me.numGmsTotal.Visible = False
        '
        'numGmsDiv
        '
        Me.numGmsDiv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numGmsDiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numGmsDiv.Location = New System.Drawing.Point(144, 42)
        Me.numGmsDiv.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numGmsDiv.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numGmsDiv.Name = "numGmsDiv"
        Me.numGmsDiv.Size = New System.Drawing.Size(135, 30)
        Me.numGmsDiv.TabIndex = 66
        Me.numGmsDiv.Tag = "div"
        Me.numGmsDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numGmsConf
        '
        Me.numGmsConf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numGmsConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numGmsConf.Location = New System.Drawing.Point(285, 42)
        Me.numGmsConf.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numGmsConf.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numGmsConf.Name = "numGmsConf"
        Me.numGmsConf.Size = New System.Drawing.Size(135, 30)
        Me.numGmsConf.TabIndex = 67
        Me.numGmsConf.Tag = "cnf"
        Me.numGmsConf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numGmsNonConf
        '
        Me.numGmsNonConf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numGmsNonConf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numGmsNonConf.Location = New System.Drawing.Point(426, 42)
        Me.numGmsNonConf.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numGmsNonConf.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.numGmsNonConf.Name = "numGmsNonConf"
        Me.numGmsNonConf.Size = New System.Drawing.Size(135, 30)
        Me.numGmsNonConf.TabIndex = 68
        Me.numGmsNonConf.Tag = "non"
        Me.numGmsNonConf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 37)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "Number of Teams"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(144, 111)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 37)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "Number of Divisions"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSelectAllTm
        '
        Me.btnSelectAllTm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAllTm.BackgroundImage = CType(resources.GetObject("btnSelectAllTm.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectAllTm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelectAllTm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSelectAllTm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnSelectAllTm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectAllTm.Location = New System.Drawing.Point(246, 5)
        Me.btnSelectAllTm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSelectAllTm.Name = "btnSelectAllTm"
        Me.btnSelectAllTm.Size = New System.Drawing.Size(113, 29)
        Me.btnSelectAllTm.TabIndex = 55
        Me.btnSelectAllTm.Text = "Tm"
        Me.btnSelectAllTm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectAllTm.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnSelectAllTm, "Select All Games for This Team")
        Me.btnSelectAllTm.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(285, 111)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(135, 37)
        Me.Label9.TabIndex = 74
        Me.Label9.Text = "Number of Conferences"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtNumTeams
        '
        Me.txtNumTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumTeams.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumTeams.Location = New System.Drawing.Point(3, 153)
        Me.txtNumTeams.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.txtNumTeams.Name = "txtNumTeams"
        Me.txtNumTeams.ReadOnly = True
        Me.txtNumTeams.Size = New System.Drawing.Size(135, 30)
        Me.txtNumTeams.TabIndex = 75
        Me.txtNumTeams.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumDivisions
        '
        Me.txtNumDivisions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumDivisions.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDivisions.Location = New System.Drawing.Point(144, 153)
        Me.txtNumDivisions.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.txtNumDivisions.Name = "txtNumDivisions"
        Me.txtNumDivisions.ReadOnly = True
        Me.txtNumDivisions.Size = New System.Drawing.Size(135, 30)
        Me.txtNumDivisions.TabIndex = 76
        Me.txtNumDivisions.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNumConferences
        '
        Me.txtNumConferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumConferences.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumConferences.Location = New System.Drawing.Point(285, 153)
        Me.txtNumConferences.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.txtNumConferences.Name = "txtNumConferences"
        Me.txtNumConferences.ReadOnly = True
        Me.txtNumConferences.Size = New System.Drawing.Size(135, 30)
        Me.txtNumConferences.TabIndex = 77
        Me.txtNumConferences.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListBox1
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.ListBox1, 2)
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 25
        Me.ListBox1.Location = New System.Drawing.Point(567, 116)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.TableLayoutPanel4.SetRowSpan(Me.ListBox1, 3)
        Me.ListBox1.Size = New System.Drawing.Size(280, 101)
        Me.ListBox1.TabIndex = 78
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(426, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 37)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "Number of Games Scheduled"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Label10, "Number of Games that will be Schedule with current settings from above")
        '
        'txtNumGmsScheduled
        '
        Me.txtNumGmsScheduled.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumGmsScheduled.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumGmsScheduled.Location = New System.Drawing.Point(38, 5)
        Me.txtNumGmsScheduled.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.txtNumGmsScheduled.Name = "txtNumGmsScheduled"
        Me.txtNumGmsScheduled.ReadOnly = True
        Me.txtNumGmsScheduled.Size = New System.Drawing.Size(100, 30)
        Me.txtNumGmsScheduled.TabIndex = 80
        Me.txtNumGmsScheduled.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(135, 37)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "Season Start Date"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Label11, "Click the button below to indicate when this season should begin")
        '
        'btnSelectNoneTm
        '
        Me.btnSelectNoneTm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectNoneTm.BackgroundImage = CType(resources.GetObject("btnSelectNoneTm.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectNoneTm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelectNoneTm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSelectNoneTm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnSelectNoneTm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectNoneTm.Location = New System.Drawing.Point(367, 5)
        Me.btnSelectNoneTm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSelectNoneTm.Name = "btnSelectNoneTm"
        Me.btnSelectNoneTm.Size = New System.Drawing.Size(113, 29)
        Me.btnSelectNoneTm.TabIndex = 56
        Me.btnSelectNoneTm.Text = "Tm"
        Me.btnSelectNoneTm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSelectNoneTm, "Deselect All Games for this Team")
        Me.btnSelectNoneTm.UseVisualStyleBackColor = True
        '
        'picHelp
        '
        Me.picHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picHelp.Image = CType(resources.GetObject("picHelp.Image"), System.Drawing.Image)
        Me.picHelp.Location = New System.Drawing.Point(245, 0)
        Me.picHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(55, 24)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picHelp.TabIndex = 5
        Me.picHelp.TabStop = False
        '
        'btnPlayThrough
        '
        Me.btnPlayThrough.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlayThrough.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPlayThrough.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPlayThrough.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlayThrough.Location = New System.Drawing.Point(488, 226)
        Me.btnPlayThrough.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPlayThrough.Name = "btnPlayThrough"
        Me.btnPlayThrough.Size = New System.Drawing.Size(113, 31)
        Me.btnPlayThrough.TabIndex = 57
        Me.btnPlayThrough.Text = "Play Through"
        Me.ToolTip1.SetToolTip(Me.btnPlayThrough, "Play All Games Through This Date")
        Me.btnPlayThrough.UseVisualStyleBackColor = True
        '
        'txtHelp
        '
        Me.tblHelp.SetColumnSpan(Me.txtHelp, 6)
        Me.txtHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHelp.Location = New System.Drawing.Point(3, 26)
        Me.txtHelp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.tblHelp.SetRowSpan(Me.txtHelp, 4)
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(294, 188)
        Me.txtHelp.TabIndex = 0
        '
        'tblHelp
        '
        Me.tblHelp.BackColor = System.Drawing.Color.Black
        Me.tblHelp.ColumnCount = 6
        Me.tblHelp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblHelp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblHelp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblHelp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblHelp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblHelp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblHelp.Controls.Add(Me.btnHelpNextJump, 4, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpPrevJump, 1, 5)
        Me.tblHelp.Controls.Add(Me.txtHelp, 0, 1)
        Me.tblHelp.Controls.Add(Me.btnHelpNext, 5, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpPrev, 0, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpClose, 0, 0)
        Me.tblHelp.Controls.Add(Me.lblHelp, 1, 0)
        Me.tblHelp.Controls.Add(Me.picHelp, 5, 0)
        Me.tblHelp.Location = New System.Drawing.Point(490, 228)
        Me.tblHelp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tblHelp.Name = "tblHelp"
        Me.tblHelp.RowCount = 6
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tblHelp.Size = New System.Drawing.Size(300, 240)
        Me.tblHelp.TabIndex = 973
        '
        'btnHelpNextJump
        '
        Me.btnHelpNextJump.BackgroundImage = CType(resources.GetObject("btnHelpNextJump.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpNextJump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpNextJump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpNextJump.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnHelpNextJump.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHelpNextJump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpNextJump.Location = New System.Drawing.Point(196, 216)
        Me.btnHelpNextJump.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpNextJump.Name = "btnHelpNextJump"
        Me.btnHelpNextJump.Size = New System.Drawing.Size(49, 24)
        Me.btnHelpNextJump.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.btnHelpNextJump, "Previous Help Tip")
        Me.btnHelpNextJump.UseVisualStyleBackColor = True
        '
        'btnHelpPrevJump
        '
        Me.btnHelpPrevJump.BackgroundImage = CType(resources.GetObject("btnHelpPrevJump.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpPrevJump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpPrevJump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpPrevJump.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnHelpPrevJump.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHelpPrevJump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpPrevJump.Location = New System.Drawing.Point(49, 216)
        Me.btnHelpPrevJump.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpPrevJump.Name = "btnHelpPrevJump"
        Me.btnHelpPrevJump.Size = New System.Drawing.Size(49, 24)
        Me.btnHelpPrevJump.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnHelpPrevJump, "Previous Help Tip")
        Me.btnHelpPrevJump.UseVisualStyleBackColor = True
        '
        'btnHelpNext
        '
        Me.btnHelpNext.BackgroundImage = CType(resources.GetObject("btnHelpNext.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnHelpNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHelpNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpNext.Location = New System.Drawing.Point(245, 216)
        Me.btnHelpNext.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpNext.Name = "btnHelpNext"
        Me.btnHelpNext.Size = New System.Drawing.Size(55, 24)
        Me.btnHelpNext.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.btnHelpNext, "Next Help Tip")
        Me.btnHelpNext.UseVisualStyleBackColor = True
        '
        'btnHelpPrev
        '
        Me.btnHelpPrev.BackgroundImage = CType(resources.GetObject("btnHelpPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnHelpPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.btnHelpPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpPrev.Location = New System.Drawing.Point(0, 216)
        Me.btnHelpPrev.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpPrev.Name = "btnHelpPrev"
        Me.btnHelpPrev.Size = New System.Drawing.Size(49, 24)
        Me.btnHelpPrev.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnHelpPrev, "Previous Help Tip")
        Me.btnHelpPrev.UseVisualStyleBackColor = True
        '
        'btnHelpClose
        '
        Me.btnHelpClose.BackgroundImage = CType(resources.GetObject("btnHelpClose.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkRed
        Me.btnHelpClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnHelpClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpClose.Location = New System.Drawing.Point(0, 0)
        Me.btnHelpClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpClose.Name = "btnHelpClose"
        Me.btnHelpClose.Size = New System.Drawing.Size(49, 24)
        Me.btnHelpClose.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnHelpClose, "Close")
        Me.btnHelpClose.UseVisualStyleBackColor = True
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.tblHelp.SetColumnSpan(Me.lblHelp, 4)
        Me.lblHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(52, 0)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(190, 24)
        Me.lblHelp.TabIndex = 4
        Me.lblHelp.Text = "Label6"
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\Hockey\Hockey\Hockey9\Program\renmefenHockey\bin\Debug\help.chm"
        '
        'lblPlayThrough
        '
        Me.lblPlayThrough.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayThrough.Location = New System.Drawing.Point(4, 20)
        Me.lblPlayThrough.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlayThrough.Name = "lblPlayThrough"
        Me.lblPlayThrough.Size = New System.Drawing.Size(113, 21)
        Me.lblPlayThrough.TabIndex = 58
        Me.lblPlayThrough.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.lblPlayThrough, "Play-Through Date")
        '
        'lblGameCode
        '
        Me.lblGameCode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.SetColumnSpan(Me.lblGameCode, 3)
        Me.lblGameCode.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGameCode.Location = New System.Drawing.Point(4, 221)
        Me.lblGameCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGameCode.Name = "lblGameCode"
        Me.lblGameCode.Size = New System.Drawing.Size(355, 41)
        Me.lblGameCode.TabIndex = 61
        Me.lblGameCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblGameCode, "Game Code")
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(144, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(135, 37)
        Me.Label12.TabIndex = 82
        Me.Label12.Text = "Months Per Season"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Label12, "Approximate Months per Season")
        '
        'numMonthsPerSeason
        '
        Me.numMonthsPerSeason.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numMonthsPerSeason.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMonthsPerSeason.Location = New System.Drawing.Point(144, 227)
        Me.numMonthsPerSeason.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numMonthsPerSeason.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numMonthsPerSeason.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMonthsPerSeason.Name = "numMonthsPerSeason"
        Me.numMonthsPerSeason.Size = New System.Drawing.Size(135, 30)
        Me.numMonthsPerSeason.TabIndex = 87
        Me.numMonthsPerSeason.Tag = "non"
        Me.numMonthsPerSeason.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numMonthsPerSeason.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'txtGenSchedStartDate
        '
        Me.txtGenSchedStartDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGenSchedStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGenSchedStartDate.Location = New System.Drawing.Point(112, 0)
        Me.txtGenSchedStartDate.Margin = New System.Windows.Forms.Padding(0)
        Me.txtGenSchedStartDate.Name = "txtGenSchedStartDate"
        Me.txtGenSchedStartDate.ReadOnly = True
        Me.txtGenSchedStartDate.Size = New System.Drawing.Size(29, 30)
        Me.txtGenSchedStartDate.TabIndex = 85
        Me.txtGenSchedStartDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnGenSchedStartDate
        '
        Me.btnGenSchedStartDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGenSchedStartDate.BackgroundImage = CType(resources.GetObject("btnGenSchedStartDate.BackgroundImage"), System.Drawing.Image)
        Me.btnGenSchedStartDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnGenSchedStartDate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnGenSchedStartDate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnGenSchedStartDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenSchedStartDate.Location = New System.Drawing.Point(0, 0)
        Me.btnGenSchedStartDate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGenSchedStartDate.Name = "btnGenSchedStartDate"
        Me.btnGenSchedStartDate.Size = New System.Drawing.Size(112, 40)
        Me.btnGenSchedStartDate.TabIndex = 86
        Me.btnGenSchedStartDate.Text = "Start Day Num"
        Me.btnGenSchedStartDate.UseVisualStyleBackColor = True
        '
        'btnSelectNone
        '
        Me.btnSelectNone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectNone.BackgroundImage = CType(resources.GetObject("btnSelectNone.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectNone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelectNone.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSelectNone.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnSelectNone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectNone.Location = New System.Drawing.Point(125, 5)
        Me.btnSelectNone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Size = New System.Drawing.Size(113, 29)
        Me.btnSelectNone.TabIndex = 53
        Me.btnSelectNone.Text = "All"
        Me.btnSelectNone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSelectNone, "Deselect All Games")
        Me.btnSelectNone.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(285, 185)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(135, 37)
        Me.Label13.TabIndex = 83
        Me.Label13.Text = "(blank)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(285, 222)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 40)
        Me.Label14.TabIndex = 84
        Me.Label14.Text = "(blank)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label14.Visible = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.txtGenSchedStartDate, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnGenSchedStartDate, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 222)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(141, 40)
        Me.TableLayoutPanel5.TabIndex = 86
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.BackgroundImage = CType(resources.GetObject("btnSelectAll.BackgroundImage"), System.Drawing.Image)
        Me.btnSelectAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSelectAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnSelectAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectAll.Location = New System.Drawing.Point(4, 5)
        Me.btnSelectAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(113, 29)
        Me.btnSelectAll.TabIndex = 52
        Me.btnSelectAll.Text = "All"
        Me.btnSelectAll.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnSelectAll, "Select All Games")
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'txtStartDate
        '
        Me.txtStartDate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStartDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStartDate.Location = New System.Drawing.Point(3, 2)
        Me.txtStartDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.ReadOnly = True
        Me.txtStartDate.Size = New System.Drawing.Size(115, 24)
        Me.txtStartDate.TabIndex = 59
        Me.txtStartDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtStartDate, "Start Date")
        '
        'btnHome
        '
        Me.btnHome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHome.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnHome.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnHome.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHome.Location = New System.Drawing.Point(175, 2)
        Me.btnHome.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(166, 58)
        Me.btnHome.TabIndex = 10
        Me.btnHome.Text = "Home"
        Me.ToolTip1.SetToolTip(Me.btnHome, "Use Selected Team as Home Team for Unscheduled Game")
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnVisitor
        '
        Me.btnVisitor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnVisitor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnVisitor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnVisitor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisitor.Location = New System.Drawing.Point(3, 2)
        Me.btnVisitor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnVisitor.Name = "btnVisitor"
        Me.btnVisitor.Size = New System.Drawing.Size(166, 58)
        Me.btnVisitor.TabIndex = 9
        Me.btnVisitor.Text = "Vis"
        Me.ToolTip1.SetToolTip(Me.btnVisitor, "Set Selected Team as Visitor for Unschedule Game")
        Me.btnVisitor.UseVisualStyleBackColor = True
        '
        'btnCloneSched
        '
        Me.btnCloneSched.BackgroundImage = CType(resources.GetObject("btnCloneSched.BackgroundImage"), System.Drawing.Image)
        Me.btnCloneSched.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCloneSched.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCloneSched.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCloneSched.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnCloneSched.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnCloneSched.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloneSched.Location = New System.Drawing.Point(3, 59)
        Me.btnCloneSched.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCloneSched.Name = "btnCloneSched"
        Me.btnCloneSched.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnCloneSched.Size = New System.Drawing.Size(76, 53)
        Me.btnCloneSched.TabIndex = 964
        Me.ToolTip1.SetToolTip(Me.btnCloneSched, "Clone Selected Game to Next Day")
        Me.btnCloneSched.UseVisualStyleBackColor = True
        '
        'btnSaveGameToSchedule
        '
        Me.btnSaveGameToSchedule.BackgroundImage = CType(resources.GetObject("btnSaveGameToSchedule.BackgroundImage"), System.Drawing.Image)
        Me.btnSaveGameToSchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSaveGameToSchedule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveGameToSchedule.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSaveGameToSchedule.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnSaveGameToSchedule.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnSaveGameToSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveGameToSchedule.Location = New System.Drawing.Point(3, 2)
        Me.btnSaveGameToSchedule.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSaveGameToSchedule.Name = "btnSaveGameToSchedule"
        Me.btnSaveGameToSchedule.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSaveGameToSchedule.Size = New System.Drawing.Size(76, 53)
        Me.btnSaveGameToSchedule.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnSaveGameToSchedule, "Save Game to Schedule")
        Me.btnSaveGameToSchedule.UseVisualStyleBackColor = True
        '
        'btnDeleteGameFromSchedule
        '
        Me.btnDeleteGameFromSchedule.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteGameFromSchedule.BackgroundImage = CType(resources.GetObject("btnDeleteGameFromSchedule.BackgroundImage"), System.Drawing.Image)
        Me.btnDeleteGameFromSchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteGameFromSchedule.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDeleteGameFromSchedule.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnDeleteGameFromSchedule.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnDeleteGameFromSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteGameFromSchedule.Location = New System.Drawing.Point(347, 126)
        Me.btnDeleteGameFromSchedule.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteGameFromSchedule.Name = "btnDeleteGameFromSchedule"
        Me.btnDeleteGameFromSchedule.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnDeleteGameFromSchedule.Size = New System.Drawing.Size(82, 58)
        Me.btnDeleteGameFromSchedule.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnDeleteGameFromSchedule, "Delete Game from Schedule")
        Me.btnDeleteGameFromSchedule.UseVisualStyleBackColor = True
        '
        'btnDeleteSchedule
        '
        Me.btnDeleteSchedule.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteSchedule.BackgroundImage = CType(resources.GetObject("btnDeleteSchedule.BackgroundImage"), System.Drawing.Image)
        Me.btnDeleteSchedule.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDeleteSchedule.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDeleteSchedule.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnDeleteSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteSchedule.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteSchedule.Location = New System.Drawing.Point(488, 5)
        Me.btnDeleteSchedule.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnDeleteSchedule.Name = "btnDeleteSchedule"
        Me.btnDeleteSchedule.Size = New System.Drawing.Size(113, 29)
        Me.btnDeleteSchedule.TabIndex = 66
        Me.btnDeleteSchedule.Text = "Entire"
        Me.btnDeleteSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteSchedule.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolTip1.SetToolTip(Me.btnDeleteSchedule, "Delete entire schedule (available ONLY for original schedule)")
        Me.btnDeleteSchedule.UseVisualStyleBackColor = True
        '
        'chkLeague1
        '
        Me.chkLeague1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLeague1.AutoSize = True
        Me.chkLeague1.Checked = True
        Me.chkLeague1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLeague1.Location = New System.Drawing.Point(4, 40)
        Me.chkLeague1.Name = "chkLeague1"
        Me.chkLeague1.Size = New System.Drawing.Size(133, 29)
        Me.chkLeague1.TabIndex = 93
        Me.chkLeague1.Text = "Conference 1"
        Me.ToolTip1.SetToolTip(Me.chkLeague1, "Check this box if you'd like to generate a schedule for ""Conference 1""")
        Me.chkLeague1.UseVisualStyleBackColor = True
        '
        'chkLeague2
        '
        Me.chkLeague2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkLeague2.Checked = True
        Me.chkLeague2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLeague2.Location = New System.Drawing.Point(4, 76)
        Me.chkLeague2.Name = "chkLeague2"
        Me.chkLeague2.Size = New System.Drawing.Size(133, 31)
        Me.chkLeague2.TabIndex = 94
        Me.chkLeague2.Text = "Conference 2"
        Me.ToolTip1.SetToolTip(Me.chkLeague2, "Check this box if you'd like to generate a schedule for ""Conference 2""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkLeague2.UseVisualStyleBackColor = True
        '
        'btnUpdateNumberOfGames
        '
        Me.btnUpdateNumberOfGames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateNumberOfGames.BackgroundImage = CType(resources.GetObject("btnUpdateNumberOfGames.BackgroundImage"), System.Drawing.Image)
        Me.btnUpdateNumberOfGames.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdateNumberOfGames.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnUpdateNumberOfGames.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnUpdateNumberOfGames.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnUpdateNumberOfGames.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateNumberOfGames.Location = New System.Drawing.Point(3, 3)
        Me.btnUpdateNumberOfGames.Name = "btnUpdateNumberOfGames"
        Me.btnUpdateNumberOfGames.Size = New System.Drawing.Size(29, 31)
        Me.btnUpdateNumberOfGames.TabIndex = 81
        Me.ToolTip1.SetToolTip(Me.btnUpdateNumberOfGames, "Refresh")
        Me.btnUpdateNumberOfGames.UseVisualStyleBackColor = True
        '
        'btnJumpTo
        '
        Me.btnJumpTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnJumpTo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnJumpTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnJumpTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJumpTo.Location = New System.Drawing.Point(729, 223)
        Me.btnJumpTo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnJumpTo.Name = "btnJumpTo"
        Me.btnJumpTo.Size = New System.Drawing.Size(118, 37)
        Me.btnJumpTo.TabIndex = 62
        Me.btnJumpTo.Text = "Jump To"
        Me.btnJumpTo.UseVisualStyleBackColor = True
        Me.btnJumpTo.Visible = False
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblFileName.Location = New System.Drawing.Point(0, 83)
        Me.lblFileName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(46, 20)
        Me.lblFileName.TabIndex = 970
        Me.lblFileName.Text = "Path:"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFileName.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportRetrosheetScheduleToolStripMenuItem, Me.ToolStripMenuItem1, Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(50, 29)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ImportRetrosheetScheduleToolStripMenuItem
        '
        Me.ImportRetrosheetScheduleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OriginalToolStripMenuItem, Me.AsPlayedToolStripMenuItem})
        Me.ImportRetrosheetScheduleToolStripMenuItem.Name = "ImportRetrosheetScheduleToolStripMenuItem"
        Me.ImportRetrosheetScheduleToolStripMenuItem.Size = New System.Drawing.Size(227, 30)
        Me.ImportRetrosheetScheduleToolStripMenuItem.Text = "Import Schedule"
        '
        'OriginalToolStripMenuItem
        '
        Me.OriginalToolStripMenuItem.Name = "OriginalToolStripMenuItem"
        Me.OriginalToolStripMenuItem.Size = New System.Drawing.Size(432, 30)
        Me.OriginalToolStripMenuItem.Text = "Original (from Retrosheet Schedule file)"
        '
        'AsPlayedToolStripMenuItem
        '
        Me.AsPlayedToolStripMenuItem.Name = "AsPlayedToolStripMenuItem"
        Me.AsPlayedToolStripMenuItem.Size = New System.Drawing.Size(432, 30)
        Me.AsPlayedToolStripMenuItem.Text = "As-Played (from Retrosheet Game Log file)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(224, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(227, 30)
        Me.mnuExit.Text = "E&xit"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.ToolStripSeparator1, Me.tbBtnPrintPreview, Me.tbBtnPrint, Me.tbTxtLeagueName, Me.ProgressBar1, Me.tbTxtSeason, Me.tbLblSchedCurrentRecord, Me.tbTxtTeamInitials, Me.tbTxtInfo, Me.tbBtnDeleteAllGames, Me.tbBtnHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 33)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1302, 50)
        Me.ToolStrip1.TabIndex = 971
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.AutoSize = False
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnExit.Text = "ToolStripButton1"
        Me.tbBtnExit.ToolTipText = "Return to Team Selection Screen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 50)
        '
        'tbBtnPrintPreview
        '
        Me.tbBtnPrintPreview.AutoSize = False
        Me.tbBtnPrintPreview.BackgroundImage = CType(resources.GetObject("tbBtnPrintPreview.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnPrintPreview.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnPrintPreview.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBtnPrintPreview.Name = "tbBtnPrintPreview"
        Me.tbBtnPrintPreview.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnPrintPreview.ToolTipText = "Print Preview"
        '
        'tbBtnPrint
        '
        Me.tbBtnPrint.AutoSize = False
        Me.tbBtnPrint.BackgroundImage = CType(resources.GetObject("tbBtnPrint.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBtnPrint.Name = "tbBtnPrint"
        Me.tbBtnPrint.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnPrint.ToolTipText = "Print"
        '
        'tbTxtLeagueName
        '
        Me.tbTxtLeagueName.BackColor = System.Drawing.Color.Black
        Me.tbTxtLeagueName.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtLeagueName.ForeColor = System.Drawing.Color.White
        Me.tbTxtLeagueName.Name = "tbTxtLeagueName"
        Me.tbTxtLeagueName.ReadOnly = True
        Me.tbTxtLeagueName.Size = New System.Drawing.Size(298, 50)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBar1.ForeColor = System.Drawing.Color.ForestGreen
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 47)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'tbTxtSeason
        '
        Me.tbTxtSeason.BackColor = System.Drawing.Color.Black
        Me.tbTxtSeason.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtSeason.ForeColor = System.Drawing.Color.White
        Me.tbTxtSeason.Name = "tbTxtSeason"
        Me.tbTxtSeason.ReadOnly = True
        Me.tbTxtSeason.Size = New System.Drawing.Size(73, 50)
        Me.tbTxtSeason.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbLblSchedCurrentRecord
        '
        Me.tbLblSchedCurrentRecord.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLblSchedCurrentRecord.Name = "tbLblSchedCurrentRecord"
        Me.tbLblSchedCurrentRecord.Size = New System.Drawing.Size(106, 47)
        Me.tbLblSchedCurrentRecord.Text = "0-00-0000"
        Me.tbLblSchedCurrentRecord.ToolTipText = "Selected Date"
        '
        'tbTxtTeamInitials
        '
        Me.tbTxtTeamInitials.BackColor = System.Drawing.Color.Black
        Me.tbTxtTeamInitials.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtTeamInitials.ForeColor = System.Drawing.Color.White
        Me.tbTxtTeamInitials.Name = "tbTxtTeamInitials"
        Me.tbTxtTeamInitials.ReadOnly = True
        Me.tbTxtTeamInitials.Size = New System.Drawing.Size(74, 50)
        Me.tbTxtTeamInitials.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.AutoSize = False
        Me.tbTxtInfo.BackColor = System.Drawing.Color.White
        Me.tbTxtInfo.Font = New System.Drawing.Font("Segoe UI", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtInfo.ForeColor = System.Drawing.Color.DarkGreen
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.Size = New System.Drawing.Size(282, 35)
        '
        'tbBtnDeleteAllGames
        '
        Me.tbBtnDeleteAllGames.BackgroundImage = CType(resources.GetObject("tbBtnDeleteAllGames.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnDeleteAllGames.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnDeleteAllGames.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnDeleteAllGames.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnDeleteAllGames.Name = "tbBtnDeleteAllGames"
        Me.tbBtnDeleteAllGames.Size = New System.Drawing.Size(23, 47)
        Me.tbBtnDeleteAllGames.ToolTipText = "Delete All Games on Schedule"
        '
        'tbBtnHelp
        '
        Me.tbBtnHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnHelp.Image = CType(resources.GetObject("tbBtnHelp.Image"), System.Drawing.Image)
        Me.tbBtnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnHelp.Name = "tbBtnHelp"
        Me.tbBtnHelp.Size = New System.Drawing.Size(28, 47)
        Me.tbBtnHelp.ToolTipText = "Help"
        '
        'Calendar1
        '
        Me.Calendar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendar1.Location = New System.Drawing.Point(14, 14)
        Me.Calendar1.Margin = New System.Windows.Forms.Padding(14)
        Me.Calendar1.Name = "Calendar1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Calendar1, 3)
        Me.Calendar1.ShowToday = False
        Me.Calendar1.TabIndex = 43
        Me.Calendar1.TitleBackColor = System.Drawing.Color.DarkGreen
        Me.Calendar1.TitleForeColor = System.Drawing.Color.White
        '
        'lstTeams
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lstTeams, 2)
        Me.lstTeams.ColumnWidth = 150
        Me.lstTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTeams.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTeams.FormattingEnabled = True
        Me.lstTeams.ItemHeight = 25
        Me.lstTeams.Location = New System.Drawing.Point(432, 0)
        Me.lstTeams.Margin = New System.Windows.Forms.Padding(0)
        Me.lstTeams.MultiColumn = True
        Me.lstTeams.Name = "lstTeams"
        Me.TableLayoutPanel1.SetRowSpan(Me.lstTeams, 3)
        Me.lstTeams.Size = New System.Drawing.Size(432, 229)
        Me.lstTeams.TabIndex = 44
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(9, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1302, 33)
        Me.MenuStrip1.TabIndex = 968
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(61, 29)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(164, 30)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(426, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 37)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "Games vs. Non-Conf Opp"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 6
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.btnAutoSchedule, 5, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.txtNumTeams, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtNumDivisions, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtNumConferences, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.ListBox1, 4, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label11, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label12, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label13, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.numMonthsPerSeason, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.numGmsDiv, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numGmsConf, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.numGmsNonConf, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.numSeriesLengthDiv, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.numSeriesLengthCnf, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.numSeriesLengthNonCnf, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.numGmsTotal, 5, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtProposedGames, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel8, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel10, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label14, 2, 6)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 5)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 7
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(850, 262)
        Me.TableLayoutPanel4.TabIndex = 63
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(285, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(135, 37)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Games vs. Conference Opp"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 37)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Series Length->"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'numSeriesLengthDiv
        '
        Me.numSeriesLengthDiv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSeriesLengthDiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSeriesLengthDiv.Location = New System.Drawing.Point(144, 79)
        Me.numSeriesLengthDiv.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numSeriesLengthDiv.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numSeriesLengthDiv.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numSeriesLengthDiv.Name = "numSeriesLengthDiv"
        Me.numSeriesLengthDiv.Size = New System.Drawing.Size(135, 30)
        Me.numSeriesLengthDiv.TabIndex = 89
        Me.numSeriesLengthDiv.Tag = "non"
        Me.numSeriesLengthDiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numSeriesLengthDiv.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'numSeriesLengthCnf
        '
        Me.numSeriesLengthCnf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSeriesLengthCnf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSeriesLengthCnf.Location = New System.Drawing.Point(285, 79)
        Me.numSeriesLengthCnf.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numSeriesLengthCnf.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numSeriesLengthCnf.Name = "numSeriesLengthCnf"
        Me.numSeriesLengthCnf.Size = New System.Drawing.Size(135, 30)
        Me.numSeriesLengthCnf.TabIndex = 90
        Me.numSeriesLengthCnf.Tag = "non"
        Me.numSeriesLengthCnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numSeriesLengthNonCnf
        '
        Me.numSeriesLengthNonCnf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numSeriesLengthNonCnf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numSeriesLengthNonCnf.Location = New System.Drawing.Point(426, 79)
        Me.numSeriesLengthNonCnf.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.numSeriesLengthNonCnf.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numSeriesLengthNonCnf.Name = "numSeriesLengthNonCnf"
        Me.numSeriesLengthNonCnf.Size = New System.Drawing.Size(135, 30)
        Me.numSeriesLengthNonCnf.TabIndex = 91
        Me.numSeriesLengthNonCnf.Tag = "non"
        Me.numSeriesLengthNonCnf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProposedGames
        '
        Me.txtProposedGames.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProposedGames.BackColor = System.Drawing.SystemColors.Control
        Me.txtProposedGames.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProposedGames.Location = New System.Drawing.Point(3, 40)
        Me.txtProposedGames.Name = "txtProposedGames"
        Me.txtProposedGames.Size = New System.Drawing.Size(135, 30)
        Me.txtProposedGames.TabIndex = 92
        Me.txtProposedGames.Text = "0"
        Me.txtProposedGames.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Single
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.chkLeague1, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.chkLeague2, 0, 2)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(564, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel4.SetRowSpan(Me.TableLayoutPanel8, 3)
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(141, 111)
        Me.TableLayoutPanel8.TabIndex = 96
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 35)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Generate for:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.txtNumGmsScheduled, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.btnUpdateNumberOfGames, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.txtNumGmsScheduledHome, 1, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(423, 148)
        Me.TableLayoutPanel10.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel4.SetRowSpan(Me.TableLayoutPanel10, 2)
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(141, 74)
        Me.TableLayoutPanel10.TabIndex = 97
        '
        'txtNumGmsScheduledHome
        '
        Me.txtNumGmsScheduledHome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumGmsScheduledHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumGmsScheduledHome.Location = New System.Drawing.Point(38, 42)
        Me.txtNumGmsScheduledHome.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.txtNumGmsScheduledHome.Name = "txtNumGmsScheduledHome"
        Me.txtNumGmsScheduledHome.ReadOnly = True
        Me.txtNumGmsScheduledHome.Size = New System.Drawing.Size(100, 30)
        Me.txtNumGmsScheduledHome.TabIndex = 82
        Me.txtNumGmsScheduledHome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage2.Size = New System.Drawing.Size(856, 272)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Auto-Schedule"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 7
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel3.Controls.Add(Me.lstSched2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnJumpTo, 6, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSelectNone, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel6, 5, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSelectNoneTm, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSelectAllTm, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSelectAll, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblGameCode, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnDeleteSchedule, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPlayThrough, 4, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 5)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(850, 262)
        Me.TableLayoutPanel3.TabIndex = 63
        '
        'lstSched2
        '
        Me.lstSched2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSched2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstSched2.CheckBoxes = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.lstSched2, 7)
        Me.lstSched2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSched2.Location = New System.Drawing.Point(3, 41)
        Me.lstSched2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lstSched2.MultiSelect = False
        Me.lstSched2.Name = "lstSched2"
        Me.TableLayoutPanel3.SetRowSpan(Me.lstSched2, 2)
        Me.lstSched2.Size = New System.Drawing.Size(844, 178)
        Me.lstSched2.TabIndex = 63
        Me.lstSched2.UseCompatibleStateImageBehavior = False
        Me.lstSched2.View = System.Windows.Forms.View.List
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblPlayThrough, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtStartDate, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(605, 221)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(121, 41)
        Me.TableLayoutPanel6.TabIndex = 64
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel7, 2)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.43357!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.56644!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label16, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoUseOriginalSched, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.rdoUseAsPlayedSched, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.Label15, 1, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(432, 229)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(432, 53)
        Me.TableLayoutPanel7.TabIndex = 65
        '
        'Label16
        '
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(73, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(356, 27)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Use As-Played Sched"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoUseOriginalSched
        '
        Me.rdoUseOriginalSched.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoUseOriginalSched.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoUseOriginalSched.AutoSize = True
        Me.rdoUseOriginalSched.BackColor = System.Drawing.Color.LightCoral
        Me.rdoUseOriginalSched.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoUseOriginalSched.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoUseOriginalSched.FlatAppearance.CheckedBackColor = System.Drawing.Color.LawnGreen
        Me.rdoUseOriginalSched.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.rdoUseOriginalSched.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.rdoUseOriginalSched.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoUseOriginalSched.Location = New System.Drawing.Point(2, 2)
        Me.rdoUseOriginalSched.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoUseOriginalSched.Name = "rdoUseOriginalSched"
        Me.rdoUseOriginalSched.Size = New System.Drawing.Size(66, 22)
        Me.rdoUseOriginalSched.TabIndex = 0
        Me.rdoUseOriginalSched.TabStop = True
        Me.rdoUseOriginalSched.UseVisualStyleBackColor = False
        '
        'rdoUseAsPlayedSched
        '
        Me.rdoUseAsPlayedSched.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoUseAsPlayedSched.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoUseAsPlayedSched.AutoSize = True
        Me.rdoUseAsPlayedSched.BackColor = System.Drawing.Color.LightCoral
        Me.rdoUseAsPlayedSched.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoUseAsPlayedSched.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoUseAsPlayedSched.FlatAppearance.CheckedBackColor = System.Drawing.Color.LawnGreen
        Me.rdoUseAsPlayedSched.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.rdoUseAsPlayedSched.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.rdoUseAsPlayedSched.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoUseAsPlayedSched.Location = New System.Drawing.Point(2, 28)
        Me.rdoUseAsPlayedSched.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoUseAsPlayedSched.Name = "rdoUseAsPlayedSched"
        Me.rdoUseAsPlayedSched.Size = New System.Drawing.Size(66, 23)
        Me.rdoUseAsPlayedSched.TabIndex = 1
        Me.rdoUseAsPlayedSched.TabStop = True
        Me.rdoUseAsPlayedSched.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(73, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(181, 25)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Use Original Sched"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Size = New System.Drawing.Size(856, 272)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Manual Schedule"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Firebrick
        Me.lblDate.Location = New System.Drawing.Point(33, 578)
        Me.lblDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(0, 22)
        Me.lblDate.TabIndex = 969
        '
        'TabControl1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.TabControl1, 4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(435, 287)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TableLayoutPanel1.SetRowSpan(Me.TabControl1, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(864, 310)
        Me.TabControl1.TabIndex = 64
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtFoundLabels
        '
        Me.txtFoundLabels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtFoundLabels, 2)
        Me.txtFoundLabels.Location = New System.Drawing.Point(4, 475)
        Me.txtFoundLabels.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFoundLabels.Multiline = True
        Me.txtFoundLabels.Name = "txtFoundLabels"
        Me.TableLayoutPanel1.SetRowSpan(Me.txtFoundLabels, 2)
        Me.txtFoundLabels.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFoundLabels.Size = New System.Drawing.Size(424, 122)
        Me.txtFoundLabels.TabIndex = 54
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
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Calendar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lstTeams, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFoundLabels, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel7, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.WebBrowser1, 4, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 103)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.29874!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.3016!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.539474!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.881579!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 31.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.196406!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.29874!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1302, 602)
        Me.TableLayoutPanel1.TabIndex = 972
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnHome, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDeleteGameFromSchedule, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btnVisitor, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTeams, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel9, 2, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 282)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(432, 188)
        Me.TableLayoutPanel2.TabIndex = 65
        '
        'lblTeams
        '
        Me.lblTeams.AutoSize = True
        Me.lblTeams.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.SetColumnSpan(Me.lblTeams, 2)
        Me.lblTeams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTeams.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeams.ForeColor = System.Drawing.Color.Black
        Me.lblTeams.Location = New System.Drawing.Point(3, 62)
        Me.lblTeams.Name = "lblTeams"
        Me.lblTeams.Size = New System.Drawing.Size(338, 62)
        Me.lblTeams.TabIndex = 10
        Me.lblTeams.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.btnCloneSched, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.btnSaveGameToSchedule, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(347, 5)
        Me.TableLayoutPanel9.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel2.SetRowSpan(Me.TableLayoutPanel9, 2)
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(82, 114)
        Me.TableLayoutPanel9.TabIndex = 13
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.WebBrowser1, 2)
        Me.WebBrowser1.Location = New System.Drawing.Point(867, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.TableLayoutPanel1.SetRowSpan(Me.WebBrowser1, 3)
        Me.WebBrowser1.Size = New System.Drawing.Size(432, 223)
        Me.WebBrowser1.TabIndex = 66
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
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1302, 705)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.tblHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmSchedule"
        Me.ShowInTaskbar = False
        Me.Text = "Schedule Editor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.numGmsTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGmsDiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGmsConf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numGmsNonConf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblHelp.ResumeLayout(False)
        Me.tblHelp.PerformLayout()
        CType(Me.numMonthsPerSeason, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.numSeriesLengthDiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSeriesLengthCnf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numSeriesLengthNonCnf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
