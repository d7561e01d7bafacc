Imports System.ComponentModel

Partial Class frmPBP
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPBP))
        'ProgressBar1
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.SetColumnSpan(Me.ProgressBar1, 5)
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(52, 54)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(258, 22)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 160
        '
        'lblRecord
        '
        Me.lblRecord.AutoSize = True
        Me.lblRecord.BackColor = System.Drawing.Color.Gainsboro
        Me.lblRecord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblRecord.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecord.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRecord.Location = New System.Drawing.Point(152, 0)
        Me.lblRecord.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(58, 26)
        Me.lblRecord.TabIndex = 2
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoSize = True
        Me.btnNext.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.Location = New System.Drawing.Point(214, 2)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(46, 22)
        Me.btnNext.TabIndex = 4
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnFileEnd
        '
        Me.btnFileEnd.AutoSize = True
        Me.btnFileEnd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnFileEnd.BackColor = System.Drawing.SystemColors.Control
        Me.btnFileEnd.BackgroundImage = CType(resources.GetObject("btnFileEnd.BackgroundImage"), System.Drawing.Image)
        Me.btnFileEnd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnFileEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFileEnd.Location = New System.Drawing.Point(264, 2)
        Me.btnFileEnd.Margin = New System.Windows.Forms.Padding(2)
        Me.btnFileEnd.Name = "btnFileEnd"
        Me.btnFileEnd.Size = New System.Drawing.Size(46, 22)
        Me.btnFileEnd.TabIndex = 168
        Me.btnFileEnd.UseVisualStyleBackColor = False
        '
        'Label94
        '
        Me.Label94.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label94.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label94, 2)
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label94.Location = New System.Drawing.Point(2, 78)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(96, 26)
        Me.Label94.TabIndex = 158
        Me.Label94.Text = "Search:"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSearch
        '
        Me.txtSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.SetColumnSpan(Me.txtSearch, 3)
        Me.txtSearch.Location = New System.Drawing.Point(102, 80)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSearch.Multiline = True
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(158, 22)
        Me.txtSearch.TabIndex = 157
        '
        'cmdSearch
        '
        Me.cmdSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSearch.AutoSize = True
        Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSearch.BackgroundImage = CType(resources.GetObject("cmdSearch.BackgroundImage"), System.Drawing.Image)
        Me.cmdSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdSearch.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SteelBlue
        Me.cmdSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSkyBlue
        Me.cmdSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(264, 80)
        Me.cmdSearch.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(46, 22)
        Me.cmdSearch.TabIndex = 159
        Me.ToolTip1.SetToolTip(Me.cmdSearch, "Go")
        Me.cmdSearch.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoSize = True
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.BackgroundImage = CType(resources.GetObject("btnDelete.BackgroundImage"), System.Drawing.Image)
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnDelete, 2)
        Me.btnDelete.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnDelete.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(364, 28)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(72, 22)
        Me.btnDelete.TabIndex = 165
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete current keyword")
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.AutoSize = True
        Me.btnNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnNew.BackgroundImage = CType(resources.GetObject("btnNew.BackgroundImage"), System.Drawing.Image)
        Me.btnNew.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TableLayoutPanel3.SetColumnSpan(Me.btnNew, 2)
        Me.btnNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Location = New System.Drawing.Point(364, 2)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(72, 22)
        Me.btnNew.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.btnNew, "Introduce a new keyword")
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Location = New System.Drawing.Point(89, 306)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 34)
        Me.Label3.TabIndex = 186
        Me.Label3.Text = "Add Synonym:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAddSynonym
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtAddSynonym, 3)
        Me.txtAddSynonym.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddSynonym.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddSynonym.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtAddSynonym.Location = New System.Drawing.Point(89, 342)
        Me.txtAddSynonym.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAddSynonym.Name = "txtAddSynonym"
        Me.txtAddSynonym.Size = New System.Drawing.Size(252, 30)
        Me.txtAddSynonym.TabIndex = 187
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Location = New System.Drawing.Point(433, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 34)
        Me.Label4.TabIndex = 191
        Me.Label4.Text = "Freq:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'numFrq
        '
        Me.numFrq.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numFrq.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numFrq.ForeColor = System.Drawing.Color.DarkGreen
        Me.numFrq.Location = New System.Drawing.Point(433, 342)
        Me.numFrq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numFrq.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numFrq.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numFrq.Name = "numFrq"
        Me.numFrq.Size = New System.Drawing.Size(80, 30)
        Me.numFrq.TabIndex = 190
        Me.numFrq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numFrq, "The frequency this synonym will be used during a game.  1 is infrequent, 10 is hi" &
        "ghly frequent.")
        Me.numFrq.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnAddSynonym
        '
        Me.btnAddSynonym.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSynonym.BackColor = System.Drawing.SystemColors.Control
        Me.btnAddSynonym.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnAddSynonym.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnAddSynonym.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddSynonym.Location = New System.Drawing.Point(347, 342)
        Me.btnAddSynonym.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAddSynonym.Name = "btnAddSynonym"
        Me.btnAddSynonym.Size = New System.Drawing.Size(80, 30)
        Me.btnAddSynonym.TabIndex = 188
        Me.btnAddSynonym.Text = "Add"
        Me.btnAddSynonym.UseVisualStyleBackColor = False
        '
        'btnRemoveSynonym
        '
        Me.btnRemoveSynonym.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveSynonym.BackColor = System.Drawing.SystemColors.Control
        Me.btnRemoveSynonym.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnRemoveSynonym.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnRemoveSynonym.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveSynonym.Location = New System.Drawing.Point(347, 376)
        Me.btnRemoveSynonym.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnRemoveSynonym.Name = "btnRemoveSynonym"
        Me.btnRemoveSynonym.Size = New System.Drawing.Size(80, 36)
        Me.btnRemoveSynonym.TabIndex = 189
        Me.btnRemoveSynonym.Text = "Remove"
        Me.btnRemoveSynonym.UseVisualStyleBackColor = False
        '
        'btnUpdateSynonym
        '
        Me.btnUpdateSynonym.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateSynonym.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdateSynonym.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnUpdateSynonym.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnUpdateSynonym.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdateSynonym.Location = New System.Drawing.Point(347, 308)
        Me.btnUpdateSynonym.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnUpdateSynonym.Name = "btnUpdateSynonym"
        Me.btnUpdateSynonym.Size = New System.Drawing.Size(80, 30)
        Me.btnUpdateSynonym.TabIndex = 193
        Me.btnUpdateSynonym.Text = "Update"
        Me.btnUpdateSynonym.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Location = New System.Drawing.Point(89, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 34)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "Keyword:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtKeyword
        '
        Me.txtKeyword.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.SetColumnSpan(Me.txtKeyword, 4)
        Me.txtKeyword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeyword.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtKeyword.Location = New System.Drawing.Point(89, 36)
        Me.txtKeyword.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtKeyword.Name = "txtKeyword"
        Me.txtKeyword.Size = New System.Drawing.Size(338, 30)
        Me.txtKeyword.TabIndex = 182
        '
        'btnAddKeyword
        '
        Me.btnAddKeyword.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddKeyword.BackColor = System.Drawing.SystemColors.Control
        Me.btnAddKeyword.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnAddKeyword.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnAddKeyword.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddKeyword.Location = New System.Drawing.Point(433, 36)
        Me.btnAddKeyword.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAddKeyword.Name = "btnAddKeyword"
        Me.btnAddKeyword.Size = New System.Drawing.Size(80, 30)
        Me.btnAddKeyword.TabIndex = 192
        Me.btnAddKeyword.Text = "Update"
        Me.btnAddKeyword.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Location = New System.Drawing.Point(89, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(166, 34)
        Me.Label2.TabIndex = 184
        Me.Label2.Text = "Synonym List:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstSynonyms
        '
        Me.lstSynonyms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstSynonyms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel2.SetColumnSpan(Me.lstSynonyms, 5)
        Me.lstSynonyms.ForeColor = System.Drawing.Color.ForestGreen
        Me.lstSynonyms.FormattingEnabled = True
        Me.lstSynonyms.ItemHeight = 25
        Me.lstSynonyms.Location = New System.Drawing.Point(89, 104)
        Me.lstSynonyms.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lstSynonyms.MultiColumn = True
        Me.lstSynonyms.Name = "lstSynonyms"
        Me.TableLayoutPanel2.SetRowSpan(Me.lstSynonyms, 6)
        Me.lstSynonyms.Size = New System.Drawing.Size(424, 179)
        Me.lstSynonyms.TabIndex = 185
        '
        'txtPBPDescription
        '
        Me.txtPBPDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPBPDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtPBPDescription, 4)
        Me.txtPBPDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPBPDescription.ForeColor = System.Drawing.Color.DarkGreen
        Me.txtPBPDescription.Location = New System.Drawing.Point(13, 36)
        Me.txtPBPDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPBPDescription.Multiline = True
        Me.txtPBPDescription.Name = "txtPBPDescription"
        Me.TableLayoutPanel4.SetRowSpan(Me.txtPBPDescription, 5)
        Me.txtPBPDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPBPDescription.Size = New System.Drawing.Size(342, 166)
        Me.txtPBPDescription.TabIndex = 182
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.Label7, 3)
        Me.Label7.Location = New System.Drawing.Point(13, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(255, 34)
        Me.Label7.TabIndex = 183
        Me.Label7.Text = "PBP Description:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rdoSit100
        '
        Me.rdoSit100.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit100.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit100.AutoSize = True
        Me.rdoSit100.BackgroundImage = CType(resources.GetObject("rdoSit100.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit100.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit100.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit100.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit100.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit100.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit100.Location = New System.Drawing.Point(0, 55)
        Me.rdoSit100.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit100.Name = "rdoSit100"
        Me.rdoSit100.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit100.TabIndex = 1
        Me.rdoSit100.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit100, "Runner on 1st")
        Me.rdoSit100.UseVisualStyleBackColor = True
        '
        'lblSituation
        '
        Me.lblSituation.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.lblSituation, 2)
        Me.lblSituation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSituation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSituation.Location = New System.Drawing.Point(607, 136)
        Me.lblSituation.Name = "lblSituation"
        Me.lblSituation.Size = New System.Drawing.Size(168, 34)
        Me.lblSituation.TabIndex = 194
        Me.lblSituation.Text = "Situation:"
        Me.lblSituation.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboPBPPlayType
        '
        Me.cboPBPPlayType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboPBPPlayType.BackColor = System.Drawing.Color.DarkGreen
        Me.TableLayoutPanel4.SetColumnSpan(Me.cboPBPPlayType, 3)
        Me.cboPBPPlayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPBPPlayType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPBPPlayType.ForeColor = System.Drawing.Color.White
        Me.cboPBPPlayType.FormattingEnabled = True
        Me.cboPBPPlayType.Items.AddRange(New Object() {"none", "single", "double", "triple", "homerun", "walk", "strikeout", "intentional walk", "groundball", "gb double play", "flyball", "fb double play", "lineout", "lo double play", "popout", "error-1", "error-2", "single and error-1", "sacrifice", "squeeze play", "safety squeeze", "stolen base", "double steal", "runner 1 steal", "lead runner steal", "steal home", "stolen base + error-1", "stolen base + error-2", "stolen base (lead) + error-1", "double steal + error-1", "double steal + error-2", "runner 1 steal + error-1", "runner 1 steal + error-2", "abort", "pick off", "line drive", "hit by pitch", "wild pitch", "passed ball", "balk"})
        Me.cboPBPPlayType.Location = New System.Drawing.Point(100, 206)
        Me.cboPBPPlayType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboPBPPlayType.Name = "cboPBPPlayType"
        Me.cboPBPPlayType.Size = New System.Drawing.Size(255, 33)
        Me.cboPBPPlayType.TabIndex = 195
        Me.ToolTip1.SetToolTip(Me.cboPBPPlayType, "Play Type")
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 34)
        Me.Label8.TabIndex = 193
        Me.Label8.Text = "Type:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'rdoSit111
        '
        Me.rdoSit111.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit111.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit111.AutoSize = True
        Me.rdoSit111.BackgroundImage = CType(resources.GetObject("rdoSit111.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit111.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit111.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit111.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit111.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit111.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit111.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit111.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit111.Location = New System.Drawing.Point(0, 205)
        Me.rdoSit111.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit111.Name = "rdoSit111"
        Me.rdoSit111.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit111.TabIndex = 7
        Me.rdoSit111.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit111, "Bases Loaded")
        Me.rdoSit111.UseVisualStyleBackColor = True
        '
        'tblDifficulty
        '
        Me.tblDifficulty.ColumnCount = 2
        Me.tblDifficulty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.91788!))
        Me.tblDifficulty.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 69.08212!))
        Me.tblDifficulty.Controls.Add(Me.numDifficulty, 0, 0)
        Me.tblDifficulty.Controls.Add(Me.lblDifficulty, 1, 0)
        Me.tblDifficulty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblDifficulty.Location = New System.Drawing.Point(105, 182)
        Me.tblDifficulty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tblDifficulty.Name = "tblDifficulty"
        Me.tblDifficulty.RowCount = 1
        Me.TableLayoutPanel11.SetRowSpan(Me.tblDifficulty, 2)
        Me.tblDifficulty.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblDifficulty.Size = New System.Drawing.Size(326, 46)
        Me.tblDifficulty.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(361, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 34)
        Me.Label10.TabIndex = 191
        Me.Label10.Text = "Freq:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rdoSit001
        '
        Me.rdoSit001.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit001.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit001.AutoSize = True
        Me.rdoSit001.BackgroundImage = CType(resources.GetObject("rdoSit001.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit001.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit001.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit001.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit001.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit001.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit001.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit001.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit001.Location = New System.Drawing.Point(0, 105)
        Me.rdoSit001.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit001.Name = "rdoSit001"
        Me.rdoSit001.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit001.TabIndex = 3
        Me.rdoSit001.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit001, "Runner on 3rd")
        Me.rdoSit001.UseVisualStyleBackColor = True
        '
        'btnPBPUpdate
        '
        Me.btnPBPUpdate.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPBPUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnPBPUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnPBPUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.btnPBPUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPBPUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPBPUpdate.Location = New System.Drawing.Point(274, 2)
        Me.btnPBPUpdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnPBPUpdate.Name = "btnPBPUpdate"
        Me.btnPBPUpdate.Size = New System.Drawing.Size(81, 30)
        Me.btnPBPUpdate.TabIndex = 192
        Me.btnPBPUpdate.Text = "Update"
        Me.btnPBPUpdate.UseVisualStyleBackColor = False
        '
        'rdoSit011
        '
        Me.rdoSit011.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit011.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit011.AutoSize = True
        Me.rdoSit011.BackgroundImage = CType(resources.GetObject("rdoSit011.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit011.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit011.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit011.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit011.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit011.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit011.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit011.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit011.Location = New System.Drawing.Point(0, 180)
        Me.rdoSit011.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit011.Name = "rdoSit011"
        Me.rdoSit011.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit011.TabIndex = 5
        Me.rdoSit011.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit011, "Runners on 2nd and 3rd")
        Me.rdoSit011.UseVisualStyleBackColor = True
        '
        'rdoSit010
        '
        Me.rdoSit010.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit010.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit010.AutoSize = True
        Me.rdoSit010.BackgroundImage = CType(resources.GetObject("rdoSit010.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit010.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit010.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit010.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit010.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit010.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit010.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit010.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit010.Location = New System.Drawing.Point(0, 80)
        Me.rdoSit010.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit010.Name = "rdoSit010"
        Me.rdoSit010.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit010.TabIndex = 2
        Me.rdoSit010.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit010, "Runner on 2nd")
        Me.rdoSit010.UseVisualStyleBackColor = True
        '
        'numPBPFrq
        '
        Me.numPBPFrq.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPBPFrq.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numPBPFrq.ForeColor = System.Drawing.Color.DarkGreen
        Me.numPBPFrq.Location = New System.Drawing.Point(361, 36)
        Me.numPBPFrq.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.numPBPFrq.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numPBPFrq.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPBPFrq.Name = "numPBPFrq"
        Me.numPBPFrq.Size = New System.Drawing.Size(117, 30)
        Me.numPBPFrq.TabIndex = 190
        Me.numPBPFrq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.numPBPFrq, "The frequency this PBP description will be used during a game.  1 is infrequent, " &
        "10 is highly frequent.")
        Me.numPBPFrq.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel4.SetColumnSpan(Me.TableLayoutPanel11, 5)
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit110, 0, 6)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel13, 2, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit000, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit100, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit010, 0, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit001, 0, 5)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit011, 0, 8)
        Me.TableLayoutPanel11.Controls.Add(Me.tblDifficulty, 2, 8)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit111, 0, 9)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSitAny, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel7, 2, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.rdoSit101, 0, 7)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(607, 172)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 11
        Me.TableLayoutPanel4.SetRowSpan(Me.TableLayoutPanel11, 7)
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(434, 240)
        Me.TableLayoutPanel11.TabIndex = 5
        '
        'rdoSit110
        '
        Me.rdoSit110.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit110.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit110.AutoSize = True
        Me.rdoSit110.BackgroundImage = CType(resources.GetObject("rdoSit110.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit110.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit110.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit110.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit110.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit110.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit110.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit110.Location = New System.Drawing.Point(0, 130)
        Me.rdoSit110.Margin = New System.Windows.Forms.Padding(0)
        Me.rdoSit110.Name = "rdoSit110"
        Me.rdoSit110.Size = New System.Drawing.Size(82, 25)
        Me.rdoSit110.TabIndex = 6
        Me.rdoSit110.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rdoSit110, "Runners on 1st and 2nd")
        Me.rdoSit110.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.lblOutString3, 1, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.lblOutString2, 1, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.lblOutString1, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.rdoOut1, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.rdoOut2, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.rdoOut3, 0, 3)
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(103, 56)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(1)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 5
        Me.TableLayoutPanel11.SetRowSpan(Me.TableLayoutPanel13, 4)
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(330, 98)
        Me.TableLayoutPanel13.TabIndex = 4
        '
        'lblOutString3
        '
        Me.lblOutString3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOutString3.AutoSize = True
        Me.lblOutString3.BackColor = System.Drawing.Color.DarkGreen
        Me.lblOutString3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutString3.ForeColor = System.Drawing.Color.White
        Me.lblOutString3.Location = New System.Drawing.Point(118, 63)
        Me.lblOutString3.Name = "lblOutString3"
        Me.lblOutString3.Size = New System.Drawing.Size(209, 29)
        Me.lblOutString3.TabIndex = 1
        Me.lblOutString3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblOutString3, "Putout String 3")
        '
        'lblOutString2
        '
        Me.lblOutString2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOutString2.AutoSize = True
        Me.lblOutString2.BackColor = System.Drawing.Color.DarkGreen
        Me.lblOutString2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutString2.ForeColor = System.Drawing.Color.White
        Me.lblOutString2.Location = New System.Drawing.Point(118, 34)
        Me.lblOutString2.Name = "lblOutString2"
        Me.lblOutString2.Size = New System.Drawing.Size(209, 29)
        Me.lblOutString2.TabIndex = 1
        Me.lblOutString2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblOutString2, "Putout String 2")
        '
        'lblOutString1
        '
        Me.lblOutString1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOutString1.AutoSize = True
        Me.lblOutString1.BackColor = System.Drawing.Color.DarkGreen
        Me.lblOutString1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutString1.ForeColor = System.Drawing.Color.White
        Me.lblOutString1.Location = New System.Drawing.Point(118, 5)
        Me.lblOutString1.Name = "lblOutString1"
        Me.lblOutString1.Size = New System.Drawing.Size(209, 29)
        Me.lblOutString1.TabIndex = 1
        Me.lblOutString1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblOutString1, "Putout String 1")
        '
        'rdoOut1
        '
        Me.rdoOut1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoOut1.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoOut1.AutoSize = True
        Me.rdoOut1.BackColor = System.Drawing.Color.Gold
        Me.rdoOut1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoOut1.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoOut1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoOut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoOut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoOut1.ForeColor = System.Drawing.Color.White
        Me.rdoOut1.Location = New System.Drawing.Point(1, 6)
        Me.rdoOut1.Margin = New System.Windows.Forms.Padding(1)
        Me.rdoOut1.Name = "rdoOut1"
        Me.rdoOut1.Size = New System.Drawing.Size(113, 27)
        Me.rdoOut1.TabIndex = 4
        Me.rdoOut1.TabStop = True
        Me.rdoOut1.Text = "Out 1"
        Me.rdoOut1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rdoOut1, "When selected, buttons above will create a putout string for out #1")
        Me.rdoOut1.UseVisualStyleBackColor = False
        '
        'rdoOut2
        '
        Me.rdoOut2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoOut2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoOut2.AutoSize = True
        Me.rdoOut2.BackColor = System.Drawing.Color.Gold
        Me.rdoOut2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoOut2.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoOut2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoOut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoOut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoOut2.ForeColor = System.Drawing.Color.White
        Me.rdoOut2.Location = New System.Drawing.Point(1, 35)
        Me.rdoOut2.Margin = New System.Windows.Forms.Padding(1)
        Me.rdoOut2.Name = "rdoOut2"
        Me.rdoOut2.Size = New System.Drawing.Size(113, 27)
        Me.rdoOut2.TabIndex = 5
        Me.rdoOut2.TabStop = True
        Me.rdoOut2.Text = "Out 2"
        Me.rdoOut2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rdoOut2, "When selected, buttons above will create a putout string for out #2")
        Me.rdoOut2.UseVisualStyleBackColor = False
        '
        'rdoOut3
        '
        Me.rdoOut3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoOut3.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoOut3.AutoSize = True
        Me.rdoOut3.BackColor = System.Drawing.Color.Gold
        Me.rdoOut3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rdoOut3.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoOut3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoOut3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoOut3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoOut3.ForeColor = System.Drawing.Color.White
        Me.rdoOut3.Location = New System.Drawing.Point(1, 64)
        Me.rdoOut3.Margin = New System.Windows.Forms.Padding(1)
        Me.rdoOut3.Name = "rdoOut3"
        Me.rdoOut3.Size = New System.Drawing.Size(113, 27)
        Me.rdoOut3.TabIndex = 6
        Me.rdoOut3.TabStop = True
        Me.rdoOut3.Text = "Out 3"
        Me.rdoOut3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.rdoOut3, "When selected, buttons above will create a putout string for out #3")
        Me.rdoOut3.UseVisualStyleBackColor = False
        '
        'rdoSit000
        '
        Me.rdoSit000.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoSit000.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoSit000.AutoSize = True
        Me.rdoSit000.BackgroundImage = CType(resources.GetObject("rdoSit000.BackgroundImage"), System.Drawing.Image)
        Me.rdoSit000.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.rdoSit000.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.rdoSit000.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGreen
        Me.rdoSit000.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.rdoSit000.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.rdoSit000.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoSit000.Font = New System.Drawing.Font("Arial Narrow", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSit000.Location = New System.Drawing.Point(0, 30)
        Me.rdoSit000.Margin = New System.Windows.Forms.Padding(0)
    End Sub
End Class
