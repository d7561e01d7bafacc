Partial Class frmMeld
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMeld))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSaveMeldFile = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnCreateNewFile = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnOpenMeldFile = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnOpenSourceFile = New System.Windows.Forms.ToolStripButton()
        Me.tbList = New System.Windows.Forms.ToolStripComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblMeldSeason = New System.Windows.Forms.ToolStripTextBox()
        Me.lblSourceSeason = New System.Windows.Forms.ToolStripTextBox()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstViewMeldTeams = New System.Windows.Forms.ListView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTeamName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtTeamInitials = New System.Windows.Forms.TextBox()
        Me.lstViewMeldPlayers = New System.Windows.Forms.ListView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMeldOrganizationName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMeldOrganizationInitials = New System.Windows.Forms.TextBox()
        Me.btnMeldDiv1 = New System.Windows.Forms.Button()
        Me.btnMeldDiv2 = New System.Windows.Forms.Button()
        Me.btnMeldDiv3 = New System.Windows.Forms.Button()
        Me.btnMeldDiv4 = New System.Windows.Forms.Button()
        Me.btnMeldDiv5 = New System.Windows.Forms.Button()
        Me.btnMeldDiv6 = New System.Windows.Forms.Button()
        Me.btnMeldDiv7 = New System.Windows.Forms.Button()
        Me.btnMeldDiv8 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMeldDivisionName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstViewSourceTeams = New System.Windows.Forms.ListView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSourceTeamName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSourceTeamInitials = New System.Windows.Forms.TextBox()
        Me.lstViewSourcePlayers = New System.Windows.Forms.ListView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtSourceLgName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSourceLgInitials = New System.Windows.Forms.TextBox()
        Me.btnSourceDiv1 = New System.Windows.Forms.Button()
        Me.btnSourceDiv2 = New System.Windows.Forms.Button()
        Me.btnSourceDiv3 = New System.Windows.Forms.Button()
        Me.btnSourceDiv4 = New System.Windows.Forms.Button()
        Me.btnSourceDiv5 = New System.Windows.Forms.Button()
        Me.btnSourceDiv6 = New System.Windows.Forms.Button()
        Me.btnSourceDiv7 = New System.Windows.Forms.Button()
        Me.btnSourceDiv8 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSourceDivisionName = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.btnSourcePlayersSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.btnSourcePlayersSelectNone = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnTransfer = New System.Windows.Forms.ToolStripButton()
        Me.btnTransferToTeam = New System.Windows.Forms.ToolStripButton()
        Me.lblTransferInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.btnAllPlayers = New System.Windows.Forms.Button()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.btnTransferTeamNames = New System.Windows.Forms.ToolStripButton()
        Me.lblTransferDivInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewMeldFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMeldFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenImportFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.lblMeldFile = New System.Windows.Forms.Label()
        Me.lblSourceFile = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.ToolStripSeparator1, Me.btnSaveMeldFile, Me.tbBtnCreateNewFile, Me.tbBtnOpenMeldFile, Me.tbBtnOpenSourceFile, Me.tbList, Me.ProgressBar1, Me.lblMeldSeason, Me.lblSourceSeason, Me.tbTxtInfo})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 36)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1328, 55)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.AutoSize = False
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(34, 52)
        Me.tbBtnExit.ToolTipText = "Exit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'btnSaveMeldFile
        '
        Me.btnSaveMeldFile.AutoSize = False
        Me.btnSaveMeldFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSaveMeldFile.Image = CType(resources.GetObject("btnSaveMeldFile.Image"), System.Drawing.Image)
        Me.btnSaveMeldFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveMeldFile.Name = "btnSaveMeldFile"
        Me.btnSaveMeldFile.Size = New System.Drawing.Size(34, 52)
        Me.btnSaveMeldFile.ToolTipText = "Save Meld File"
        '
        'tbBtnCreateNewFile
        '
        Me.tbBtnCreateNewFile.AutoSize = False
        Me.tbBtnCreateNewFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnCreateNewFile.Image = CType(resources.GetObject("tbBtnCreateNewFile.Image"), System.Drawing.Image)
        Me.tbBtnCreateNewFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnCreateNewFile.Name = "tbBtnCreateNewFile"
        Me.tbBtnCreateNewFile.Size = New System.Drawing.Size(34, 52)
        Me.tbBtnCreateNewFile.ToolTipText = "Create New Meld File"
        '
        'tbBtnOpenMeldFile
        '
        Me.tbBtnOpenMeldFile.AutoSize = False
        Me.tbBtnOpenMeldFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnOpenMeldFile.Image = CType(resources.GetObject("tbBtnOpenMeldFile.Image"), System.Drawing.Image)
        Me.tbBtnOpenMeldFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnOpenMeldFile.Name = "tbBtnOpenMeldFile"
        Me.tbBtnOpenMeldFile.Size = New System.Drawing.Size(32, 52)
        Me.tbBtnOpenMeldFile.ToolTipText = "Open Meld File"
        '
        'tbBtnOpenSourceFile
        '
        Me.tbBtnOpenSourceFile.AutoSize = False
        Me.tbBtnOpenSourceFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnOpenSourceFile.Image = CType(resources.GetObject("tbBtnOpenSourceFile.Image"), System.Drawing.Image)
        Me.tbBtnOpenSourceFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnOpenSourceFile.Name = "tbBtnOpenSourceFile"
        Me.tbBtnOpenSourceFile.Size = New System.Drawing.Size(32, 52)
        Me.tbBtnOpenSourceFile.ToolTipText = "Open Source File"
        '
        'tbList
        '
        Me.tbList.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbList.Name = "tbList"
        Me.tbList.Size = New System.Drawing.Size(250, 55)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Green
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 52)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'lblMeldSeason
        '
        Me.lblMeldSeason.AutoSize = False
        Me.lblMeldSeason.BackColor = System.Drawing.Color.Black
        Me.lblMeldSeason.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMeldSeason.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblMeldSeason.Name = "lblMeldSeason"
        Me.lblMeldSeason.Size = New System.Drawing.Size(150, 34)
        Me.lblMeldSeason.Text = "Meld Season"
        Me.lblMeldSeason.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblMeldSeason.ToolTipText = "Meld Season"
        '
        'lblSourceSeason
        '
        Me.lblSourceSeason.AutoSize = False
        Me.lblSourceSeason.BackColor = System.Drawing.Color.Black
        Me.lblSourceSeason.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSourceSeason.ForeColor = System.Drawing.Color.White
        Me.lblSourceSeason.Name = "lblSourceSeason"
        Me.lblSourceSeason.Size = New System.Drawing.Size(150, 34)
        Me.lblSourceSeason.Text = "Source Season"
        Me.lblSourceSeason.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lblSourceSeason.ToolTipText = "Source Season"
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.BackColor = System.Drawing.Color.White
        Me.tbTxtInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTxtInfo.ForeColor = System.Drawing.Color.Black
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.Size = New System.Drawing.Size(250, 55)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1328, 474)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(1320, 436)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Meld File"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.LightCyan
        Me.TableLayoutPanel1.ColumnCount = 16
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.Controls.Add(Me.lstViewMeldTeams, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTeamName, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 5, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTeamInitials, 6, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.lstViewMeldPlayers, 8, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMeldOrganizationName, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMeldOrganizationInitials, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv4, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv5, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv6, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv7, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMeldDiv8, 7, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMeldDivisionName, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 8, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 16
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1312, 428)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lstViewMeldTeams
        '
        Me.lstViewMeldTeams.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.lstViewMeldTeams, 8)
        Me.lstViewMeldTeams.Location = New System.Drawing.Point(3, 107)
        Me.lstViewMeldTeams.Name = "lstViewMeldTeams"
        Me.TableLayoutPanel1.SetRowSpan(Me.lstViewMeldTeams, 9)
        Me.lstViewMeldTeams.Size = New System.Drawing.Size(650, 228)
        Me.lstViewMeldTeams.TabIndex = 0
        Me.lstViewMeldTeams.UseCompatibleStateImageBehavior = False
        Me.lstViewMeldTeams.View = System.Windows.Forms.View.List
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label5, 2)
        Me.Label5.Location = New System.Drawing.Point(3, 338)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(158, 26)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Team Name:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTeamName
        '
        Me.txtTeamName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTeamName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtTeamName, 3)
        Me.txtTeamName.Location = New System.Drawing.Point(167, 341)
        Me.txtTeamName.Name = "txtTeamName"
        Me.txtTeamName.Size = New System.Drawing.Size(240, 30)
        Me.txtTeamName.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(413, 338)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 26)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Initials"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTeamInitials
        '
        Me.txtTeamInitials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTeamInitials.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTeamInitials.Location = New System.Drawing.Point(495, 340)
        Me.txtTeamInitials.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTeamInitials.Name = "txtTeamInitials"
        Me.txtTeamInitials.Size = New System.Drawing.Size(76, 30)
        Me.txtTeamInitials.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtTeamInitials, "Team Initials")
        '
        'lstViewMeldPlayers
        '
        Me.lstViewMeldPlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.lstViewMeldPlayers, 8)
        Me.lstViewMeldPlayers.Location = New System.Drawing.Point(659, 107)
        Me.lstViewMeldPlayers.Name = "lstViewMeldPlayers"
        Me.TableLayoutPanel1.SetRowSpan(Me.lstViewMeldPlayers, 9)
        Me.lstViewMeldPlayers.ShowItemToolTips = True
        Me.lstViewMeldPlayers.Size = New System.Drawing.Size(650, 228)
        Me.lstViewMeldPlayers.TabIndex = 21
        Me.lstViewMeldPlayers.UseCompatibleStateImageBehavior = False
        Me.lstViewMeldPlayers.View = System.Windows.Forms.View.List
        '
        'Label3
        '
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 26)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Organization Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMeldOrganizationName
        '
        Me.txtMeldOrganizationName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMeldOrganizationName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtMeldOrganizationName, 3)
        Me.txtMeldOrganizationName.Location = New System.Drawing.Point(167, 3)
        Me.txtMeldOrganizationName.Name = "txtMeldOrganizationName"
        Me.txtMeldOrganizationName.Size = New System.Drawing.Size(240, 30)
        Me.txtMeldOrganizationName.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Location = New System.Drawing.Point(413, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(158, 26)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Organization Initials:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMeldOrganizationInitials
        '
        Me.txtMeldOrganizationInitials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMeldOrganizationInitials.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMeldOrganizationInitials.Location = New System.Drawing.Point(577, 3)
        Me.txtMeldOrganizationInitials.MaxLength = 3
        Me.txtMeldOrganizationInitials.Name = "txtMeldOrganizationInitials"
        Me.txtMeldOrganizationInitials.Size = New System.Drawing.Size(76, 30)
        Me.txtMeldOrganizationInitials.TabIndex = 15
        '
        'btnMeldDiv1
        '
        Me.btnMeldDiv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv1.BackgroundImage = CType(resources.GetObject("btnMeldDiv1.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv1.Location = New System.Drawing.Point(3, 29)
        Me.btnMeldDiv1.Name = "btnMeldDiv1"
        Me.btnMeldDiv1.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv1.TabIndex = 2
        Me.btnMeldDiv1.Tag = "1"
        Me.btnMeldDiv1.Text = "Div1"
        Me.btnMeldDiv1.UseVisualStyleBackColor = True
        '
        'btnMeldDiv2
        '
        Me.btnMeldDiv2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv2.BackgroundImage = CType(resources.GetObject("btnMeldDiv2.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv2.Location = New System.Drawing.Point(85, 29)
        Me.btnMeldDiv2.Name = "btnMeldDiv2"
        Me.btnMeldDiv2.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv2.TabIndex = 3
        Me.btnMeldDiv2.Tag = "2"
        Me.btnMeldDiv2.Text = "Div2"
        Me.btnMeldDiv2.UseVisualStyleBackColor = True
        '
        'btnMeldDiv3
        '
        Me.btnMeldDiv3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv3.BackgroundImage = CType(resources.GetObject("btnMeldDiv3.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv3.Location = New System.Drawing.Point(167, 29)
        Me.btnMeldDiv3.Name = "btnMeldDiv3"
        Me.btnMeldDiv3.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv3.TabIndex = 4
        Me.btnMeldDiv3.Tag = "3"
        Me.btnMeldDiv3.Text = "Div3"
        Me.btnMeldDiv3.UseVisualStyleBackColor = True
        '
        'btnMeldDiv4
        '
        Me.btnMeldDiv4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv4.BackgroundImage = CType(resources.GetObject("btnMeldDiv4.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv4.Location = New System.Drawing.Point(249, 29)
        Me.btnMeldDiv4.Name = "btnMeldDiv4"
        Me.btnMeldDiv4.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv4.TabIndex = 5
        Me.btnMeldDiv4.Tag = "4"
        Me.btnMeldDiv4.Text = "Div4"
        Me.btnMeldDiv4.UseVisualStyleBackColor = True
        '
        'btnMeldDiv5
        '
        Me.btnMeldDiv5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv5.BackgroundImage = CType(resources.GetObject("btnMeldDiv5.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv5.Location = New System.Drawing.Point(331, 29)
        Me.btnMeldDiv5.Name = "btnMeldDiv5"
        Me.btnMeldDiv5.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv5.TabIndex = 6
        Me.btnMeldDiv5.Tag = "5"
        Me.btnMeldDiv5.Text = "Div5"
        Me.btnMeldDiv5.UseVisualStyleBackColor = True
        '
        'btnMeldDiv6
        '
        Me.btnMeldDiv6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv6.BackgroundImage = CType(resources.GetObject("btnMeldDiv6.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv6.Location = New System.Drawing.Point(413, 29)
        Me.btnMeldDiv6.Name = "btnMeldDiv6"
        Me.btnMeldDiv6.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv6.TabIndex = 7
        Me.btnMeldDiv6.Tag = "6"
        Me.btnMeldDiv6.Text = "Div6"
        Me.btnMeldDiv6.UseVisualStyleBackColor = True
        '
        'btnMeldDiv7
        '
        Me.btnMeldDiv7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv7.BackgroundImage = CType(resources.GetObject("btnMeldDiv7.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv7.Location = New System.Drawing.Point(495, 29)
        Me.btnMeldDiv7.Name = "btnMeldDiv7"
        Me.btnMeldDiv7.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv7.TabIndex = 8
        Me.btnMeldDiv7.Tag = "7"
        Me.btnMeldDiv7.Text = "Div7"
        Me.btnMeldDiv7.UseVisualStyleBackColor = True
        '
        'btnMeldDiv8
        '
        Me.btnMeldDiv8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMeldDiv8.BackgroundImage = CType(resources.GetObject("btnMeldDiv8.BackgroundImage"), System.Drawing.Image)
        Me.btnMeldDiv8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMeldDiv8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnMeldDiv8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnMeldDiv8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMeldDiv8.Location = New System.Drawing.Point(577, 29)
        Me.btnMeldDiv8.Name = "btnMeldDiv8"
        Me.btnMeldDiv8.Size = New System.Drawing.Size(76, 20)
        Me.btnMeldDiv8.TabIndex = 9
        Me.btnMeldDiv8.Tag = "8"
        Me.btnMeldDiv8.Text = "Div8"
        Me.btnMeldDiv8.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Location = New System.Drawing.Point(3, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(158, 26)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Division Name:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtMeldDivisionName
        '
        Me.txtMeldDivisionName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtMeldDivisionName, 3)
        Me.txtMeldDivisionName.Location = New System.Drawing.Point(167, 55)
        Me.txtMeldDivisionName.Name = "txtMeldDivisionName"
        Me.txtMeldDivisionName.Size = New System.Drawing.Size(240, 30)
        Me.txtMeldDivisionName.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label1, 4)
        Me.Label1.Location = New System.Drawing.Point(3, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(322, 26)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Meld File Teams"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label7, 4)
        Me.Label7.Location = New System.Drawing.Point(659, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(322, 26)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Meld File Players"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(1320, 436)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Source File"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.PeachPuff
        Me.TableLayoutPanel2.ColumnCount = 16
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.Controls.Add(Me.lstViewSourceTeams, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSourceTeamName, 2, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 5, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSourceTeamInitials, 6, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lstViewSourcePlayers, 8, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSourceLgName, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label11, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSourceLgInitials, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv2, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv3, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv4, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv5, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv6, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv7, 6, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSourceDiv8, 7, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtSourceDivisionName, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label14, 8, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip2, 12, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAllPlayers, 8, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ToolStrip3, 5, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 16
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 6.25!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1312, 428)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'lstViewSourceTeams
        '
        Me.lstViewSourceTeams.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.lstViewSourceTeams, 8)
        Me.lstViewSourceTeams.Location = New System.Drawing.Point(3, 107)
        Me.lstViewSourceTeams.Name = "lstViewSourceTeams"
        Me.TableLayoutPanel2.SetRowSpan(Me.lstViewSourceTeams, 9)
        Me.lstViewSourceTeams.Size = New System.Drawing.Size(650, 228)
        Me.lstViewSourceTeams.TabIndex = 0
        Me.lstViewSourceTeams.UseCompatibleStateImageBehavior = False
        Me.lstViewSourceTeams.View = System.Windows.Forms.View.List
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Location = New System.Drawing.Point(3, 338)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(158, 26)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Team Name:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSourceTeamName
        '
        Me.txtSourceTeamName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSourceTeamName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtSourceTeamName, 3)
        Me.txtSourceTeamName.Location = New System.Drawing.Point(167, 341)
        Me.txtSourceTeamName.Name = "txtSourceTeamName"
        Me.txtSourceTeamName.ReadOnly = True
        Me.txtSourceTeamName.Size = New System.Drawing.Size(240, 30)
        Me.txtSourceTeamName.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(413, 338)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 26)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Initials"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtSourceTeamInitials
        '
        Me.txtSourceTeamInitials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSourceTeamInitials.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSourceTeamInitials.Location = New System.Drawing.Point(495, 340)
        Me.txtSourceTeamInitials.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSourceTeamInitials.Name = "txtSourceTeamInitials"
        Me.txtSourceTeamInitials.ReadOnly = True
        Me.txtSourceTeamInitials.Size = New System.Drawing.Size(76, 30)
        Me.txtSourceTeamInitials.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtSourceTeamInitials, "Team Initials")
        '
        'lstViewSourcePlayers
        '
        Me.lstViewSourcePlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstViewSourcePlayers.CheckBoxes = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.lstViewSourcePlayers, 8)
        Me.lstViewSourcePlayers.Location = New System.Drawing.Point(659, 107)
        Me.lstViewSourcePlayers.Name = "lstViewSourcePlayers"
        Me.TableLayoutPanel2.SetRowSpan(Me.lstViewSourcePlayers, 9)
        Me.lstViewSourcePlayers.ShowItemToolTips = True
        Me.lstViewSourcePlayers.Size = New System.Drawing.Size(650, 228)
        Me.lstViewSourcePlayers.TabIndex = 21
        Me.lstViewSourcePlayers.UseCompatibleStateImageBehavior = False
        Me.lstViewSourcePlayers.View = System.Windows.Forms.View.List
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label10, 2)
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(158, 26)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Organization Name:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSourceLgName
        '
        Me.txtSourceLgName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSourceLgName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtSourceLgName, 3)
        Me.txtSourceLgName.Location = New System.Drawing.Point(167, 3)
        Me.txtSourceLgName.Name = "txtSourceLgName"
        Me.txtSourceLgName.ReadOnly = True
        Me.txtSourceLgName.Size = New System.Drawing.Size(240, 30)
        Me.txtSourceLgName.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label11, 2)
        Me.Label11.Location = New System.Drawing.Point(413, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(158, 26)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Organization Initials:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSourceLgInitials
        '
        Me.txtSourceLgInitials.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSourceLgInitials.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSourceLgInitials.Location = New System.Drawing.Point(577, 3)
        Me.txtSourceLgInitials.MaxLength = 3
        Me.txtSourceLgInitials.Name = "txtSourceLgInitials"
        Me.txtSourceLgInitials.ReadOnly = True
        Me.txtSourceLgInitials.Size = New System.Drawing.Size(76, 30)
        Me.txtSourceLgInitials.TabIndex = 15
        '
        'btnSourceDiv1
        '
        Me.btnSourceDiv1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv1.BackgroundImage = CType(resources.GetObject("btnSourceDiv1.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv1.Location = New System.Drawing.Point(3, 29)
        Me.btnSourceDiv1.Name = "btnSourceDiv1"
        Me.btnSourceDiv1.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv1.TabIndex = 2
        Me.btnSourceDiv1.Tag = "1"
        Me.btnSourceDiv1.Text = "Div1"
        Me.btnSourceDiv1.UseVisualStyleBackColor = True
        '
        'btnSourceDiv2
        '
        Me.btnSourceDiv2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv2.BackgroundImage = CType(resources.GetObject("btnSourceDiv2.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv2.Location = New System.Drawing.Point(85, 29)
        Me.btnSourceDiv2.Name = "btnSourceDiv2"
        Me.btnSourceDiv2.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv2.TabIndex = 3
        Me.btnSourceDiv2.Tag = "2"
        Me.btnSourceDiv2.Text = "Div2"
        Me.btnSourceDiv2.UseVisualStyleBackColor = True
        '
        'btnSourceDiv3
        '
        Me.btnSourceDiv3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv3.BackgroundImage = CType(resources.GetObject("btnSourceDiv3.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv3.Location = New System.Drawing.Point(167, 29)
        Me.btnSourceDiv3.Name = "btnSourceDiv3"
        Me.btnSourceDiv3.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv3.TabIndex = 4
        Me.btnSourceDiv3.Tag = "3"
        Me.btnSourceDiv3.Text = "Div3"
        Me.btnSourceDiv3.UseVisualStyleBackColor = True
        '
        'btnSourceDiv4
        '
        Me.btnSourceDiv4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv4.BackgroundImage = CType(resources.GetObject("btnSourceDiv4.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv4.Location = New System.Drawing.Point(249, 29)
        Me.btnSourceDiv4.Name = "btnSourceDiv4"
        Me.btnSourceDiv4.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv4.TabIndex = 5
        Me.btnSourceDiv4.Tag = "4"
        Me.btnSourceDiv4.Text = "Div4"
        Me.btnSourceDiv4.UseVisualStyleBackColor = True
        '
        'btnSourceDiv5
        '
        Me.btnSourceDiv5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv5.BackgroundImage = CType(resources.GetObject("btnSourceDiv5.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv5.Location = New System.Drawing.Point(331, 29)
        Me.btnSourceDiv5.Name = "btnSourceDiv5"
        Me.btnSourceDiv5.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv5.TabIndex = 6
        Me.btnSourceDiv5.Tag = "5"
        Me.btnSourceDiv5.Text = "Div5"
        Me.btnSourceDiv5.UseVisualStyleBackColor = True
        '
        'btnSourceDiv6
        '
        Me.btnSourceDiv6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv6.BackgroundImage = CType(resources.GetObject("btnSourceDiv6.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv6.Location = New System.Drawing.Point(413, 29)
        Me.btnSourceDiv6.Name = "btnSourceDiv6"
        Me.btnSourceDiv6.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv6.TabIndex = 7
        Me.btnSourceDiv6.Tag = "6"
        Me.btnSourceDiv6.Text = "Div6"
        Me.btnSourceDiv6.UseVisualStyleBackColor = True
        '
        'btnSourceDiv7
        '
        Me.btnSourceDiv7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv7.BackgroundImage = CType(resources.GetObject("btnSourceDiv7.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv7.Location = New System.Drawing.Point(495, 29)
        Me.btnSourceDiv7.Name = "btnSourceDiv7"
        Me.btnSourceDiv7.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv7.TabIndex = 8
        Me.btnSourceDiv7.Tag = "7"
        Me.btnSourceDiv7.Text = "Div7"
        Me.btnSourceDiv7.UseVisualStyleBackColor = True
        '
        'btnSourceDiv8
        '
        Me.btnSourceDiv8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSourceDiv8.BackgroundImage = CType(resources.GetObject("btnSourceDiv8.BackgroundImage"), System.Drawing.Image)
        Me.btnSourceDiv8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSourceDiv8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnSourceDiv8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnSourceDiv8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSourceDiv8.Location = New System.Drawing.Point(577, 29)
        Me.btnSourceDiv8.Name = "btnSourceDiv8"
        Me.btnSourceDiv8.Size = New System.Drawing.Size(76, 20)
        Me.btnSourceDiv8.TabIndex = 9
        Me.btnSourceDiv8.Tag = "8"
        Me.btnSourceDiv8.Text = "Div8"
        Me.btnSourceDiv8.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label12, 2)
        Me.Label12.Location = New System.Drawing.Point(3, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(158, 26)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Division Name:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSourceDivisionName
        '
        Me.txtSourceDivisionName.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtSourceDivisionName, 3)
        Me.txtSourceDivisionName.Location = New System.Drawing.Point(167, 55)
        Me.txtSourceDivisionName.Name = "txtSourceDivisionName"
        Me.txtSourceDivisionName.Size = New System.Drawing.Size(240, 30)
        Me.txtSourceDivisionName.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label13, 4)
        Me.Label13.Location = New System.Drawing.Point(3, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(322, 26)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Source File Teams"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label14
        '
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label14, 4)
        Me.Label14.Location = New System.Drawing.Point(659, 78)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(322, 26)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Source File Players"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ToolStrip2
        '
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.SetColumnSpan(Me.ToolStrip2, 4)
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSourcePlayersSelectAll, Me.btnSourcePlayersSelectNone, Me.ToolStripSeparator2, Me.btnTransfer, Me.btnTransferToTeam, Me.lblTransferInfo})
        Me.ToolStrip2.Location = New System.Drawing.Point(984, 78)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(328, 26)
        Me.ToolStrip2.TabIndex = 23
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnSourcePlayersSelectAll
        '
        Me.btnSourcePlayersSelectAll.BackgroundImage = CType(resources.GetObject("btnSourcePlayersSelectAll.BackgroundImage"), System.Drawing.Image)
        Me.btnSourcePlayersSelectAll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSourcePlayersSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSourcePlayersSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSourcePlayersSelectAll.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.btnSourcePlayersSelectAll.Name = "btnSourcePlayersSelectAll"
        Me.btnSourcePlayersSelectAll.Size = New System.Drawing.Size(23, 23)
        Me.btnSourcePlayersSelectAll.ToolTipText = "Select All"
        '
        'btnSourcePlayersSelectNone
        '
        Me.btnSourcePlayersSelectNone.BackgroundImage = CType(resources.GetObject("btnSourcePlayersSelectNone.BackgroundImage"), System.Drawing.Image)
        Me.btnSourcePlayersSelectNone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSourcePlayersSelectNone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSourcePlayersSelectNone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSourcePlayersSelectNone.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.btnSourcePlayersSelectNone.Name = "btnSourcePlayersSelectNone"
        Me.btnSourcePlayersSelectNone.Size = New System.Drawing.Size(23, 23)
        Me.btnSourcePlayersSelectNone.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.btnSourcePlayersSelectNone.ToolTipText = "Select None"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 26)
        '
        'btnTransfer
        '
        Me.btnTransfer.BackgroundImage = CType(resources.GetObject("btnTransfer.BackgroundImage"), System.Drawing.Image)
        Me.btnTransfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTransfer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTransfer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTransfer.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.btnTransfer.Name = "btnTransfer"
        Me.btnTransfer.Size = New System.Drawing.Size(23, 23)
        Me.btnTransfer.ToolTipText = "Transfer Players from Source File to Meld File"
        '
        'btnTransferToTeam
        '
        Me.btnTransferToTeam.BackgroundImage = CType(resources.GetObject("btnTransferToTeam.BackgroundImage"), System.Drawing.Image)
        Me.btnTransferToTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTransferToTeam.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTransferToTeam.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTransferToTeam.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.btnTransferToTeam.Name = "btnTransferToTeam"
        Me.btnTransferToTeam.Size = New System.Drawing.Size(23, 23)
        Me.btnTransferToTeam.ToolTipText = "Transfer selected players to meld team selected on ""Meld File"" tab"
        '
        'lblTransferInfo
        '
        Me.lblTransferInfo.AutoSize = False
        Me.lblTransferInfo.BackColor = System.Drawing.Color.White
        Me.lblTransferInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblTransferInfo.Name = "lblTransferInfo"
        Me.lblTransferInfo.Size = New System.Drawing.Size(150, 23)
        Me.lblTransferInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAllPlayers
        '
        Me.btnAllPlayers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAllPlayers.BackgroundImage = CType(resources.GetObject("btnAllPlayers.BackgroundImage"), System.Drawing.Image)
        Me.btnAllPlayers.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAllPlayers.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SaddleBrown
        Me.btnAllPlayers.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chocolate
        Me.btnAllPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAllPlayers.Location = New System.Drawing.Point(659, 29)
        Me.btnAllPlayers.Name = "btnAllPlayers"
        Me.btnAllPlayers.Size = New System.Drawing.Size(76, 20)
        Me.btnAllPlayers.TabIndex = 24
        Me.btnAllPlayers.Tag = "8"
        Me.btnAllPlayers.Text = "ALL"
        Me.ToolTip1.SetToolTip(Me.btnAllPlayers, "Place ALL players from source file into ""Meld File Players"" list")
        Me.btnAllPlayers.UseVisualStyleBackColor = True
        '
        'ToolStrip3
        '
        Me.ToolStrip3.AutoSize = False
        Me.ToolStrip3.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.SetColumnSpan(Me.ToolStrip3, 3)
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnTransferTeamNames, Me.lblTransferDivInfo})
        Me.ToolStrip3.Location = New System.Drawing.Point(410, 78)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(246, 26)
        Me.ToolStrip3.TabIndex = 28
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnTransferTeamNames
        '
        Me.btnTransferTeamNames.BackgroundImage = CType(resources.GetObject("btnTransferTeamNames.BackgroundImage"), System.Drawing.Image)
        Me.btnTransferTeamNames.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTransferTeamNames.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTransferTeamNames.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTransferTeamNames.Margin = New System.Windows.Forms.Padding(2, 1, 2, 2)
        Me.btnTransferTeamNames.Name = "btnTransferTeamNames"
        Me.btnTransferTeamNames.Size = New System.Drawing.Size(23, 23)
        Me.btnTransferTeamNames.ToolTipText = "Transfer all teams in this division to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "division selected on ""Meld File"" tab"
        '
        'lblTransferDivInfo
        '
        Me.lblTransferDivInfo.AutoSize = False
        Me.lblTransferDivInfo.BackColor = System.Drawing.Color.White
        Me.lblTransferDivInfo.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.lblTransferDivInfo.Name = "lblTransferDivInfo"
        Me.lblTransferDivInfo.ReadOnly = True
        Me.lblTransferDivInfo.Size = New System.Drawing.Size(166, 34)
        Me.lblTransferDivInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1328, 36)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewMeldFileToolStripMenuItem, Me.OpenMeldFileToolStripMenuItem, Me.OpenImportFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(54, 32)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CreateNewMeldFileToolStripMenuItem
        '
        Me.CreateNewMeldFileToolStripMenuItem.Name = "CreateNewMeldFileToolStripMenuItem"
        Me.CreateNewMeldFileToolStripMenuItem.Size = New System.Drawing.Size(281, 32)
        Me.CreateNewMeldFileToolStripMenuItem.Text = "Create New Meld File"
        '
        'OpenMeldFileToolStripMenuItem
        '
        Me.OpenMeldFileToolStripMenuItem.Name = "OpenMeldFileToolStripMenuItem"
        Me.OpenMeldFileToolStripMenuItem.Size = New System.Drawing.Size(281, 32)
        Me.OpenMeldFileToolStripMenuItem.Text = "Open Meld File"
        '
        'OpenImportFileToolStripMenuItem
        '
        Me.OpenImportFileToolStripMenuItem.Name = "OpenImportFileToolStripMenuItem"
        Me.OpenImportFileToolStripMenuItem.Size = New System.Drawing.Size(281, 32)
        Me.OpenImportFileToolStripMenuItem.Text = "Open Source File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(278, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(281, 32)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblMeldFile
        '
        Me.lblMeldFile.BackColor = System.Drawing.Color.Black
        Me.lblMeldFile.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMeldFile.ForeColor = System.Drawing.Color.LawnGreen
        Me.lblMeldFile.Location = New System.Drawing.Point(0, 91)
        Me.lblMeldFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMeldFile.Name = "lblMeldFile"
        Me.lblMeldFile.Size = New System.Drawing.Size(1328, 25)
        Me.lblMeldFile.TabIndex = 4
        Me.lblMeldFile.Text = "Meld File:"
        '
        'lblSourceFile
        '
        Me.lblSourceFile.BackColor = System.Drawing.Color.Black
        Me.lblSourceFile.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSourceFile.ForeColor = System.Drawing.Color.Ivory
        Me.lblSourceFile.Location = New System.Drawing.Point(0, 116)
        Me.lblSourceFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSourceFile.Name = "lblSourceFile"
        Me.lblSourceFile.Size = New System.Drawing.Size(1328, 25)
        Me.lblSourceFile.TabIndex = 5
        Me.lblSourceFile.Text = "Source File:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 141)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1328, 474)
        Me.Panel1.TabIndex = 6
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmMeld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1328, 615)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblSourceFile)
        Me.Controls.Add(Me.lblMeldFile)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmMeld"
        Me.ShowInTaskbar = False
        Me.Text = "Season Melder"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
