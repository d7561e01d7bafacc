Partial Class frmPBP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPBP))
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPBPReplace = New System.Windows.Forms.Button()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPBPDelete = New System.Windows.Forms.Button()
        Me.btnPBPSort = New System.Windows.Forms.Button()
        Me.btnPBPLook = New System.Windows.Forms.Button()
        Me.cboLookPBPTyp = New System.Windows.Forms.ComboBox()
        Me.cboSort = New System.Windows.Forms.ComboBox()
        Me.cboLookPBPRN = New System.Windows.Forms.ComboBox()
        Me.cboLookPBPSit = New System.Windows.Forms.ComboBox()
        Me.txtPBPReplace = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnPBPFirst = New System.Windows.Forms.Button()
        Me.btnPBPPrev = New System.Windows.Forms.Button()
        Me.HScrollBar2 = New System.Windows.Forms.HScrollBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.lblPBPCurrent = New System.Windows.Forms.Label()
        Me.btnPBPNext = New System.Windows.Forms.Button()
        Me.btnPBPLast = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPBPSearch = New System.Windows.Forms.TextBox()
        Me.btnPBPSearch = New System.Windows.Forms.Button()
        Me.numDifficulty = New System.Windows.Forms.NumericUpDown()
        Me.lblDifficulty = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFileBegin = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblRecord = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnFileEnd = New System.Windows.Forms.Button()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAddSynonym = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.numFrq = New System.Windows.Forms.NumericUpDown()
        Me.btnAddSynonym = New System.Windows.Forms.Button()
        Me.btnRemoveSynonym = New System.Windows.Forms.Button()
        Me.btnUpdateSynonym = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtKeyword = New System.Windows.Forms.TextBox()
        Me.btnAddKeyword = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstSynonyms = New System.Windows.Forms.ListBox()
        Me.txtPBPDescription = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rdoSit100 = New System.Windows.Forms.RadioButton()
        Me.lblSituation = New System.Windows.Forms.Label()
        Me.cboPBPPlayType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rdoSit111 = New System.Windows.Forms.RadioButton()
        Me.tblDifficulty = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rdoSit001 = New System.Windows.Forms.RadioButton()
        Me.btnPBPUpdate = New System.Windows.Forms.Button()
        Me.rdoSit011 = New System.Windows.Forms.RadioButton()
        Me.rdoSit010 = New System.Windows.Forms.RadioButton()
        Me.numPBPFrq = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.rdoSit110 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblOutString3 = New System.Windows.Forms.Label()
        Me.lblOutString2 = New System.Windows.Forms.Label()
        Me.lblOutString1 = New System.Windows.Forms.Label()
        Me.rdoOut1 = New System.Windows.Forms.RadioButton()
        Me.rdoOut2 = New System.Windows.Forms.RadioButton()
        Me.rdoOut3 = New System.Windows.Forms.RadioButton()
        Me.rdoSit000 = New System.Windows.Forms.RadioButton()
        Me.rdoSitAny = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPONA = New System.Windows.Forms.Button()
        Me.btnPO9 = New System.Windows.Forms.Button()
        Me.btnPO8 = New System.Windows.Forms.Button()
        Me.btnPO7 = New System.Windows.Forms.Button()
        Me.btnPO6 = New System.Windows.Forms.Button()
        Me.btnPO5 = New System.Windows.Forms.Button()
        Me.btnPO4 = New System.Windows.Forms.Button()
        Me.btnPO3 = New System.Windows.Forms.Button()
        Me.btnPO2 = New System.Windows.Forms.Button()
        Me.btnPO1 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDeletePO = New System.Windows.Forms.Button()
        Me.rdoPutout = New System.Windows.Forms.RadioButton()
        Me.rdoAssist = New System.Windows.Forms.RadioButton()
        Me.rdoSit101 = New System.Windows.Forms.RadioButton()
        Me.rtfPBP = New System.Windows.Forms.RichTextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboContactPlay = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboDefender = New System.Windows.Forms.ComboBox()
        Me.cboThrower = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cboWinner = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboSpecial = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cboPBPResultNumber = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboPBPOuts = New System.Windows.Forms.ComboBox()
        Me.cboRunner3 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cboInfield = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboRunner2 = New System.Windows.Forms.ComboBox()
        Me.cboRunner1 = New System.Windows.Forms.ComboBox()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.cboKeywordBasic = New System.Windows.Forms.ComboBox()
        Me.cboKeywordSynonym = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cboPBPLane = New System.Windows.Forms.ComboBox()
        Me.cboPBPDepth = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuickScrollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnUndo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbBtnNew = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnClone = New System.Windows.Forms.ToolStripButton()
        Me.tbLblInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbBtnResultNumbers = New System.Windows.Forms.ToolStripButton()
        Me.tmrFade = New System.Windows.Forms.Timer(Me.components)
        Me.pnlWeb = New System.Windows.Forms.Panel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnClose = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.numDifficulty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.numFrq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblDifficulty.SuspendLayout()
        CType(Me.numPBPFrq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlWeb.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Black
        Me.TableLayoutPanel5.ColumnCount = 9
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel5, 5)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.54778!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.54778!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.54778!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.46041!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.54778!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.54778!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.834862!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.15596!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.53157!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnPBPReplace, 5, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel8, 7, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.txtPBPReplace, 1, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label16, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.btnPBPFirst, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnPBPPrev, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.HScrollBar2, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.ProgressBar2, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.lblPBPCurrent, 3, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnPBPNext, 4, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnPBPLast, 5, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label6, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.txtPBPSearch, 2, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.btnPBPSearch, 5, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(606, 2)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 6
        Me.TableLayoutPanel4.SetRowSpan(Me.TableLayoutPanel5, 4)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.00237!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 6.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(436, 132)
        Me.TableLayoutPanel5.TabIndex = 181
        '
        'btnPBPReplace
        '
        Me.btnPBPReplace.AutoSize = True
        Me.btnPBPReplace.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPReplace.BackgroundImage = CType(resources.GetObject("btnPBPReplace.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPReplace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPReplace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPBPReplace.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnPBPReplace.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.btnPBPReplace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPBPReplace.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBPReplace.Location = New System.Drawing.Point(265, 102)
        Me.btnPBPReplace.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPReplace.Name = "btnPBPReplace"
        Me.btnPBPReplace.Size = New System.Drawing.Size(46, 21)
        Me.btnPBPReplace.TabIndex = 177
        Me.ToolTip1.SetToolTip(Me.btnPBPReplace, "Find and Replace")
        Me.btnPBPReplace.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel8.ColumnCount = 3
        Me.TableLayoutPanel5.SetColumnSpan(Me.TableLayoutPanel8, 2)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.btnPBPDelete, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnPBPSort, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.btnPBPLook, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.cboLookPBPTyp, 1, 3)
        Me.TableLayoutPanel8.Controls.Add(Me.cboSort, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.cboLookPBPRN, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.cboLookPBPSit, 1, 4)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(321, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 5
        Me.TableLayoutPanel5.SetRowSpan(Me.TableLayoutPanel8, 5)
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(115, 125)
        Me.TableLayoutPanel8.TabIndex = 4
        '
        'btnPBPDelete
        '
        Me.btnPBPDelete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPBPDelete.AutoSize = True
        Me.btnPBPDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPDelete.BackgroundImage = CType(resources.GetObject("btnPBPDelete.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPBPDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPBPDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPBPDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBPDelete.Location = New System.Drawing.Point(13, 2)
        Me.btnPBPDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPDelete.Name = "btnPBPDelete"
        Me.btnPBPDelete.Size = New System.Drawing.Size(47, 21)
        Me.btnPBPDelete.TabIndex = 165
        Me.ToolTip1.SetToolTip(Me.btnPBPDelete, "Delete current PBP description")
        Me.btnPBPDelete.UseVisualStyleBackColor = False
        '
        'btnPBPSort
        '
        Me.btnPBPSort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPBPSort.AutoSize = True
        Me.btnPBPSort.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPSort.BackgroundImage = CType(resources.GetObject("btnPBPSort.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPSort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPBPSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPBPSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPBPSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBPSort.Location = New System.Drawing.Point(13, 27)
        Me.btnPBPSort.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPSort.Name = "btnPBPSort"
        Me.btnPBPSort.Size = New System.Drawing.Size(47, 21)
        Me.btnPBPSort.TabIndex = 174
        Me.ToolTip1.SetToolTip(Me.btnPBPSort, "Sort by PBP type")
        Me.btnPBPSort.UseVisualStyleBackColor = False
        '
        'btnPBPLook
        '
        Me.btnPBPLook.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPBPLook.AutoSize = True
        Me.btnPBPLook.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPLook.BackgroundImage = CType(resources.GetObject("btnPBPLook.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPLook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPLook.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPBPLook.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPBPLook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPBPLook.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBPLook.Location = New System.Drawing.Point(13, 52)
        Me.btnPBPLook.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPLook.Name = "btnPBPLook"
        Me.btnPBPLook.Size = New System.Drawing.Size(47, 21)
        Me.btnPBPLook.TabIndex = 172
        Me.ToolTip1.SetToolTip(Me.btnPBPLook, "Search")
        Me.btnPBPLook.UseVisualStyleBackColor = False
        '
        'cboLookPBPTyp
        '
        Me.cboLookPBPTyp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLookPBPTyp.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel8.SetColumnSpan(Me.cboLookPBPTyp, 2)
        Me.cboLookPBPTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLookPBPTyp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLookPBPTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLookPBPTyp.ForeColor = System.Drawing.Color.White
        Me.cboLookPBPTyp.Items.AddRange(New Object() {"none", "single", "double", "triple", "homerun", "walk", "strikeout", "intentional walk", "groundball", "gb double play", "flyball", "fb double play", "lineout", "popout", "error-1", "error-2", "single and error-1", "single and error-2", "sacrifice", "squeeze play", "safety squeeze", "stolen base", "double steal", "runner 1 steal", "lead runner steal", "steal home", "stolen base + error-1", "stolen base + error-2", "stolen base (lead) + error-1", "double steal + error-1", "double steal + error-2", "runner 1 steal + error-1", "runner 1 steal + error-2", "abort", "pick off", "line drive", "hit by pitch", "wild pitch", "passed ball", "balk"})
        Me.cboLookPBPTyp.Location = New System.Drawing.Point(13, 77)
        Me.cboLookPBPTyp.Margin = New System.Windows.Forms.Padding(2)
        Me.cboLookPBPTyp.Name = "cboLookPBPTyp"
        Me.cboLookPBPTyp.Size = New System.Drawing.Size(100, 25)
        Me.cboLookPBPTyp.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.cboLookPBPTyp, "Search by PBP typ")
        '
        'cboSort
        '
        Me.cboSort.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSort.BackColor = System.Drawing.Color.DarkGreen
        Me.cboSort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSort.ForeColor = System.Drawing.Color.White
        Me.cboSort.FormattingEnabled = True
        Me.cboSort.Items.AddRange(New Object() {"RN", "Typ", "Sit"})
        Me.cboSort.Location = New System.Drawing.Point(64, 27)
        Me.cboSort.Margin = New System.Windows.Forms.Padding(2)
        Me.cboSort.Name = "cboSort"
        Me.cboSort.Size = New System.Drawing.Size(49, 28)
        Me.cboSort.TabIndex = 179
        Me.ToolTip1.SetToolTip(Me.cboSort, "Sort By:")
        '
        'cboLookPBPRN
        '
        Me.cboLookPBPRN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLookPBPRN.BackColor = System.Drawing.Color.DarkGreen
        Me.cboLookPBPRN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLookPBPRN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLookPBPRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLookPBPRN.ForeColor = System.Drawing.Color.White
        Me.cboLookPBPRN.FormattingEnabled = True
        Me.cboLookPBPRN.Items.AddRange(New Object() {"none", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "103", "105"})
        Me.cboLookPBPRN.Location = New System.Drawing.Point(64, 52)
        Me.cboLookPBPRN.Margin = New System.Windows.Forms.Padding(2)
        Me.cboLookPBPRN.Name = "cboLookPBPRN"
        Me.cboLookPBPRN.Size = New System.Drawing.Size(49, 28)
        Me.cboLookPBPRN.TabIndex = 180
        Me.ToolTip1.SetToolTip(Me.cboLookPBPRN, "Search by RN")
        '
        'cboLookPBPSit
        '
        Me.cboLookPBPSit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboLookPBPSit.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel8.SetColumnSpan(Me.cboLookPBPSit, 2)
        Me.cboLookPBPSit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLookPBPSit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLookPBPSit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLookPBPSit.ForeColor = System.Drawing.Color.White
        Me.cboLookPBPSit.Items.AddRange(New Object() {"Any", "000", "100", "010", "001", "110", "101", "011", "111"})
        Me.cboLookPBPSit.Location = New System.Drawing.Point(13, 102)
        Me.cboLookPBPSit.Margin = New System.Windows.Forms.Padding(2)
        Me.cboLookPBPSit.Name = "cboLookPBPSit"
        Me.cboLookPBPSit.Size = New System.Drawing.Size(100, 25)
        Me.cboLookPBPSit.TabIndex = 178
        Me.ToolTip1.SetToolTip(Me.cboLookPBPSit, "Search by baserunning situation")
        '
        'txtPBPReplace
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtPBPReplace, 3)
        Me.txtPBPReplace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPBPReplace.Location = New System.Drawing.Point(102, 102)
        Me.txtPBPReplace.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPBPReplace.Multiline = True
        Me.txtPBPReplace.Name = "txtPBPReplace"
        Me.txtPBPReplace.Size = New System.Drawing.Size(159, 21)
        Me.txtPBPReplace.TabIndex = 176
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label16, 2)
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label16.Location = New System.Drawing.Point(2, 100)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 25)
        Me.Label16.TabIndex = 175
        Me.Label16.Text = "Replace:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnPBPFirst
        '
        Me.btnPBPFirst.AutoSize = True
        Me.btnPBPFirst.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPBPFirst.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPFirst.BackgroundImage = CType(resources.GetObject("btnPBPFirst.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPFirst.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPBPFirst.Location = New System.Drawing.Point(52, 2)
        Me.btnPBPFirst.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPFirst.Name = "btnPBPFirst"
        Me.btnPBPFirst.Size = New System.Drawing.Size(46, 21)
        Me.btnPBPFirst.TabIndex = 167
        Me.btnPBPFirst.UseVisualStyleBackColor = False
        '
        'btnPBPPrev
        '
        Me.btnPBPPrev.AutoSize = True
        Me.btnPBPPrev.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPBPPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPPrev.BackgroundImage = CType(resources.GetObject("btnPBPPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPBPPrev.Location = New System.Drawing.Point(102, 2)
        Me.btnPBPPrev.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPPrev.Name = "btnPBPPrev"
        Me.btnPBPPrev.Size = New System.Drawing.Size(46, 21)
        Me.btnPBPPrev.TabIndex = 3
        Me.btnPBPPrev.UseVisualStyleBackColor = False
        '
        'HScrollBar2
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.HScrollBar2, 5)
        Me.HScrollBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HScrollBar2.LargeChange = 3
        Me.HScrollBar2.Location = New System.Drawing.Point(50, 25)
        Me.HScrollBar2.Minimum = 1
        Me.HScrollBar2.Name = "HScrollBar2"
        Me.HScrollBar2.Size = New System.Drawing.Size(263, 25)
        Me.HScrollBar2.TabIndex = 149
        Me.HScrollBar2.Value = 1
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel5.SetColumnSpan(Me.ProgressBar2, 5)
        Me.ProgressBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar2.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgressBar2.Location = New System.Drawing.Point(52, 52)
        Me.ProgressBar2.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(259, 21)
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 160
        '
        'lblPBPCurrent
        '
        Me.lblPBPCurrent.AutoSize = True
        Me.lblPBPCurrent.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPBPCurrent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPBPCurrent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPBPCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBPCurrent.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblPBPCurrent.Location = New System.Drawing.Point(152, 0)
        Me.lblPBPCurrent.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPBPCurrent.Name = "lblPBPCurrent"
        Me.lblPBPCurrent.Size = New System.Drawing.Size(59, 25)
        Me.lblPBPCurrent.TabIndex = 2
        Me.lblPBPCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPBPNext
        '
        Me.btnPBPNext.AutoSize = True
        Me.btnPBPNext.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPBPNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPNext.BackgroundImage = CType(resources.GetObject("btnPBPNext.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPBPNext.Location = New System.Drawing.Point(215, 2)
        Me.btnPBPNext.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPNext.Name = "btnPBPNext"
        Me.btnPBPNext.Size = New System.Drawing.Size(46, 21)
        Me.btnPBPNext.TabIndex = 4
        Me.btnPBPNext.UseVisualStyleBackColor = False
        '
        'btnPBPLast
        '
        Me.btnPBPLast.AutoSize = True
        Me.btnPBPLast.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPBPLast.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPLast.BackgroundImage = CType(resources.GetObject("btnPBPLast.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPLast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPBPLast.Location = New System.Drawing.Point(265, 2)
        Me.btnPBPLast.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPLast.Name = "btnPBPLast"
        Me.btnPBPLast.Size = New System.Drawing.Size(46, 21)
        Me.btnPBPLast.TabIndex = 168
        Me.btnPBPLast.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(2, 75)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 25)
        Me.Label6.TabIndex = 158
        Me.Label6.Text = "Find:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPBPSearch
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtPBPSearch, 3)
        Me.txtPBPSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPBPSearch.Location = New System.Drawing.Point(102, 77)
        Me.txtPBPSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.txtPBPSearch.Multiline = True
        Me.txtPBPSearch.Name = "txtPBPSearch"
        Me.txtPBPSearch.Size = New System.Drawing.Size(159, 21)
        Me.txtPBPSearch.TabIndex = 157
        '
        'btnPBPSearch
        '
        Me.btnPBPSearch.AutoSize = True
        Me.btnPBPSearch.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPSearch.BackgroundImage = CType(resources.GetObject("btnPBPSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnPBPSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPBPSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPBPSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.btnPBPSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.btnPBPSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPBPSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBPSearch.Location = New System.Drawing.Point(265, 77)
        Me.btnPBPSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPBPSearch.Name = "btnPBPSearch"
        Me.btnPBPSearch.Size = New System.Drawing.Size(46, 21)
        Me.btnPBPSearch.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.btnPBPSearch, "Search")
        Me.btnPBPSearch.UseVisualStyleBackColor = False
        '
        'numDifficulty
        '
        Me.numDifficulty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numDifficulty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numDifficulty.ForeColor = System.Drawing.Color.DarkGreen
        Me.numDifficulty.Location = New System.Drawing.Point(3, 2)
        Me.numDifficulty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numDifficulty.Name = "numDifficulty"
        Me.numDifficulty.Size = New System.Drawing.Size(94, 28)
        Me.numDifficulty.TabIndex = 13
        Me.numDifficulty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDifficulty
        '
        Me.lblDifficulty.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDifficulty.AutoSize = True
        Me.lblDifficulty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDifficulty.Location = New System.Drawing.Point(103, 0)
        Me.lblDifficulty.Name = "lblDifficulty"
        Me.lblDifficulty.Size = New System.Drawing.Size(220, 46)
        Me.lblDifficulty.TabIndex = 14
        Me.lblDifficulty.Text = "1=difficult, 6=easy"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1050, 424)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Thesaurus"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 12
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 1, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAddSynonym, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 5, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.numFrq, 5, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAddSynonym, 4, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRemoveSynonym, 4, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.btnUpdateSynonym, 4, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtKeyword, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnAddKeyword, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lstSynonyms, 1, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 5)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 12
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.333333!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1044, 414)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel3.ColumnCount = 9
        Me.TableLayoutPanel2.SetColumnSpan(Me.TableLayoutPanel3, 5)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.4329!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.4329!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.4329!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.31655!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.4329!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.4329!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.4329!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.43509!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.650978!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnFileBegin, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrev, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.HScrollBar1, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ProgressBar1, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRecord, 3, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnNext, 4, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFileEnd, 5, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label94, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtSearch, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.cmdSearch, 5, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnDelete, 7, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnNew, 7, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(604, 2)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel2.SetRowSpan(Me.TableLayoutPanel3, 4)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.00237!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 19.99941!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(438, 132)
        Me.TableLayoutPanel3.TabIndex = 181
        '
        'btnFileBegin
        '
        Me.btnFileBegin.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileBegin.AutoSize = True
        Me.btnFileBegin.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnFileBegin.BackColor = System.Drawing.SystemColors.Control
        Me.btnFileBegin.BackgroundImage = CType(resources.GetObject("btnFileBegin.BackgroundImage"), System.Drawing.Image)
        Me.btnFileBegin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnFileBegin.Location = New System.Drawing.Point(52, 2)
        Me.btnFileBegin.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFileBegin.Name = "btnFileBegin"
        Me.btnFileBegin.Size = New System.Drawing.Size(46, 22)
        Me.btnFileBegin.TabIndex = 167
        Me.btnFileBegin.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrev.AutoSize = True
        Me.btnPrev.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.BackgroundImage = CType(resources.GetObject("btnPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.Location = New System.Drawing.Point(102, 2)
        Me.btnPrev.Margin = New System.Windows.Forms.Padding(2)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(46, 22)
        Me.btnPrev.TabIndex = 3
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'HScrollBar1
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.HScrollBar1, 5)
        Me.HScrollBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HScrollBar1.LargeChange = 3
        Me.HScrollBar1.Location = New System.Drawing.Point(50, 26)
        Me.HScrollBar1.Minimum = 1
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(262, 26)
        Me.HScrollBar1.TabIndex = 149
        Me.HScrollBar1.Value = 1
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub

End Class
