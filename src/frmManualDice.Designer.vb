<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManualDice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManualDice))
        Me.tblManualDice = New System.Windows.Forms.TableLayoutPanel()
        Me.txtD6b = New System.Windows.Forms.TextBox()
        Me.txtD6a = New System.Windows.Forms.TextBox()
        Me.txtD20 = New System.Windows.Forms.TextBox()
        Me.txtD10b = New System.Windows.Forms.TextBox()
        Me.picManual6b = New System.Windows.Forms.PictureBox()
        Me.picManual6a = New System.Windows.Forms.PictureBox()
        Me.picManual20 = New System.Windows.Forms.PictureBox()
        Me.picManual10b = New System.Windows.Forms.PictureBox()
        Me.picManual10a = New System.Windows.Forms.PictureBox()
        Me.cboManual10a = New System.Windows.Forms.ComboBox()
        Me.cboManual10b = New System.Windows.Forms.ComboBox()
        Me.cboManual20 = New System.Windows.Forms.ComboBox()
        Me.cboManual6a = New System.Windows.Forms.ComboBox()
        Me.cboManual6b = New System.Windows.Forms.ComboBox()
        Me.btnManualGo = New System.Windows.Forms.Button()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.txtD10a = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tblManualDice.SuspendLayout()
        CType(Me.picManual6b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picManual6a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picManual20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picManual10b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picManual10a, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblManualDice
        '
        Me.tblManualDice.ColumnCount = 6
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblManualDice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblManualDice.Controls.Add(Me.txtD6b, 4, 2)
        Me.tblManualDice.Controls.Add(Me.txtD6a, 3, 2)
        Me.tblManualDice.Controls.Add(Me.txtD20, 2, 2)
        Me.tblManualDice.Controls.Add(Me.txtD10b, 1, 2)
        Me.tblManualDice.Controls.Add(Me.picManual6b, 4, 0)
        Me.tblManualDice.Controls.Add(Me.picManual6a, 3, 0)
        Me.tblManualDice.Controls.Add(Me.picManual20, 2, 0)
        Me.tblManualDice.Controls.Add(Me.picManual10b, 1, 0)
        Me.tblManualDice.Controls.Add(Me.picManual10a, 0, 0)
        Me.tblManualDice.Controls.Add(Me.cboManual10a, 0, 1)
        Me.tblManualDice.Controls.Add(Me.cboManual10b, 1, 1)
        Me.tblManualDice.Controls.Add(Me.cboManual20, 2, 1)
        Me.tblManualDice.Controls.Add(Me.cboManual6a, 3, 1)
        Me.tblManualDice.Controls.Add(Me.cboManual6b, 4, 1)
        Me.tblManualDice.Controls.Add(Me.btnManualGo, 5, 1)
        Me.tblManualDice.Controls.Add(Me.btnAll, 5, 0)
        Me.tblManualDice.Controls.Add(Me.txtD10a, 0, 2)
        Me.tblManualDice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblManualDice.Location = New System.Drawing.Point(0, 0)
        Me.tblManualDice.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tblManualDice.Name = "tblManualDice"
        Me.tblManualDice.RowCount = 3
        Me.tblManualDice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblManualDice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblManualDice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblManualDice.Size = New System.Drawing.Size(372, 126)
        Me.tblManualDice.TabIndex = 977
        '
        'txtD6b
        '
        Me.txtD6b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD6b.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD6b.Location = New System.Drawing.Point(247, 97)
        Me.txtD6b.MaxLength = 1
        Me.txtD6b.Name = "txtD6b"
        Me.txtD6b.Size = New System.Drawing.Size(55, 30)
        Me.txtD6b.TabIndex = 16
        Me.txtD6b.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtD6b.WordWrap = False
        '
        'txtD6a
        '
        Me.txtD6a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD6a.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD6a.Location = New System.Drawing.Point(186, 97)
        Me.txtD6a.MaxLength = 1
        Me.txtD6a.Name = "txtD6a"
        Me.txtD6a.Size = New System.Drawing.Size(55, 30)
        Me.txtD6a.TabIndex = 15
        Me.txtD6a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtD6a.WordWrap = False
        '
        'txtD20
        '
        Me.txtD20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD20.Location = New System.Drawing.Point(125, 97)
        Me.txtD20.MaxLength = 2
        Me.txtD20.Name = "txtD20"
        Me.txtD20.Size = New System.Drawing.Size(55, 30)
        Me.txtD20.TabIndex = 14
        Me.txtD20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtD20.WordWrap = False
        '
        'txtD10b
        '
        Me.txtD10b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD10b.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD10b.Location = New System.Drawing.Point(64, 97)
        Me.txtD10b.MaxLength = 1
        Me.txtD10b.Name = "txtD10b"
        Me.txtD10b.Size = New System.Drawing.Size(55, 30)
        Me.txtD10b.TabIndex = 13
        Me.txtD10b.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtD10b.WordWrap = False
        '
        'picManual6b
        '
        Me.picManual6b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picManual6b.BackColor = System.Drawing.Color.Black
        Me.picManual6b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picManual6b.Image = CType(resources.GetObject("picManual6b.Image"), System.Drawing.Image)
        Me.picManual6b.Location = New System.Drawing.Point(247, 2)
        Me.picManual6b.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picManual6b.Name = "picManual6b"
        Me.picManual6b.Size = New System.Drawing.Size(55, 59)
        Me.picManual6b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picManual6b.TabIndex = 4
        Me.picManual6b.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picManual6b, "d6b")
        '
        'picManual6a
        '
        Me.picManual6a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picManual6a.BackColor = System.Drawing.Color.Black
        Me.picManual6a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picManual6a.Image = CType(resources.GetObject("picManual6a.Image"), System.Drawing.Image)
        Me.picManual6a.Location = New System.Drawing.Point(186, 2)
        Me.picManual6a.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picManual6a.Name = "picManual6a"
        Me.picManual6a.Size = New System.Drawing.Size(55, 59)
        Me.picManual6a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picManual6a.TabIndex = 3
        Me.picManual6a.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picManual6a, "d6a")
        '
        'picManual20
        '
        Me.picManual20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picManual20.BackColor = System.Drawing.Color.Black
        Me.picManual20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picManual20.Image = CType(resources.GetObject("picManual20.Image"), System.Drawing.Image)
        Me.picManual20.Location = New System.Drawing.Point(125, 2)
        Me.picManual20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picManual20.Name = "picManual20"
        Me.picManual20.Size = New System.Drawing.Size(55, 59)
        Me.picManual20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picManual20.TabIndex = 2
        Me.picManual20.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picManual20, "d20")
        '
        'picManual10b
        '
        Me.picManual10b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picManual10b.BackColor = System.Drawing.Color.Black
        Me.picManual10b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picManual10b.Image = CType(resources.GetObject("picManual10b.Image"), System.Drawing.Image)
        Me.picManual10b.Location = New System.Drawing.Point(64, 2)
        Me.picManual10b.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picManual10b.Name = "picManual10b"
        Me.picManual10b.Size = New System.Drawing.Size(55, 59)
        Me.picManual10b.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picManual10b.TabIndex = 1
        Me.picManual10b.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picManual10b, "d10b")
        '
        'picManual10a
        '
        Me.picManual10a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picManual10a.BackColor = System.Drawing.Color.Black
        Me.picManual10a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picManual10a.Image = CType(resources.GetObject("picManual10a.Image"), System.Drawing.Image)
        Me.picManual10a.Location = New System.Drawing.Point(3, 2)
        Me.picManual10a.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.picManual10a.Name = "picManual10a"
        Me.picManual10a.Size = New System.Drawing.Size(55, 59)
        Me.picManual10a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picManual10a.TabIndex = 0
        Me.picManual10a.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picManual10a, "d10a")
        '
        'cboManual10a
        '
        Me.cboManual10a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboManual10a.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual10a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboManual10a.FormattingEnabled = True
        Me.cboManual10a.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboManual10a.Location = New System.Drawing.Point(3, 65)
        Me.cboManual10a.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboManual10a.Name = "cboManual10a"
        Me.cboManual10a.Size = New System.Drawing.Size(55, 28)
        Me.cboManual10a.TabIndex = 5
        '
        'cboManual10b
        '
        Me.cboManual10b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboManual10b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual10b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboManual10b.FormattingEnabled = True
        Me.cboManual10b.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cboManual10b.Location = New System.Drawing.Point(64, 65)
        Me.cboManual10b.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboManual10b.Name = "cboManual10b"
        Me.cboManual10b.Size = New System.Drawing.Size(55, 28)
        Me.cboManual10b.TabIndex = 6
        '
        'cboManual20
        '
        Me.cboManual20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboManual20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboManual20.FormattingEnabled = True
        Me.cboManual20.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cboManual20.Location = New System.Drawing.Point(125, 65)
        Me.cboManual20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboManual20.Name = "cboManual20"
        Me.cboManual20.Size = New System.Drawing.Size(55, 28)
        Me.cboManual20.TabIndex = 7
        '
        'cboManual6a
        '
        Me.cboManual6a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboManual6a.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual6a.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboManual6a.FormattingEnabled = True
        Me.cboManual6a.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6"})
        Me.cboManual6a.Location = New System.Drawing.Point(186, 65)
        Me.cboManual6a.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboManual6a.Name = "cboManual6a"
        Me.cboManual6a.Size = New System.Drawing.Size(55, 28)
        Me.cboManual6a.TabIndex = 8
        '
        'cboManual6b
        '
        Me.cboManual6b.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboManual6b.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboManual6b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboManual6b.FormattingEnabled = True
        Me.cboManual6b.Items.AddRange(New Object() {"-", "1", "2", "3", "4", "5", "6"})
        Me.cboManual6b.Location = New System.Drawing.Point(247, 65)
        Me.cboManual6b.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cboManual6b.Name = "cboManual6b"
        Me.cboManual6b.Size = New System.Drawing.Size(55, 28)
        Me.cboManual6b.TabIndex = 9
        '
        'btnManualGo
        '
        Me.btnManualGo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnManualGo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnManualGo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnManualGo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnManualGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnManualGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnManualGo.Location = New System.Drawing.Point(308, 65)
        Me.btnManualGo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnManualGo.Name = "btnManualGo"
        Me.tblManualDice.SetRowSpan(Me.btnManualGo, 2)
        Me.btnManualGo.Size = New System.Drawing.Size(61, 59)
        Me.btnManualGo.TabIndex = 10
        Me.btnManualGo.Text = "OK"
        Me.btnManualGo.UseVisualStyleBackColor = True
        '
        'btnAll
        '
        Me.btnAll.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LawnGreen
        Me.btnAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGreen
        Me.btnAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.Location = New System.Drawing.Point(308, 2)
        Me.btnAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(61, 59)
        Me.btnAll.TabIndex = 11
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = True
        '
        'txtD10a
        '
        Me.txtD10a.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtD10a.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtD10a.Location = New System.Drawing.Point(3, 97)
        Me.txtD10a.MaxLength = 1
        Me.txtD10a.Name = "txtD10a"
        Me.txtD10a.Size = New System.Drawing.Size(55, 30)
        Me.txtD10a.TabIndex = 12
        Me.txtD10a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtD10a.WordWrap = False
        '
        'frmManualDice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 126)
        Me.Controls.Add(Me.tblManualDice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmManualDice"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manual Dice Roll"
        Me.tblManualDice.ResumeLayout(False)
        Me.tblManualDice.PerformLayout()
        CType(Me.picManual6b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picManual6a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picManual20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picManual10b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picManual10a, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblManualDice As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picManual6b As System.Windows.Forms.PictureBox
    Friend WithEvents picManual6a As System.Windows.Forms.PictureBox
    Friend WithEvents picManual20 As System.Windows.Forms.PictureBox
    Friend WithEvents picManual10b As System.Windows.Forms.PictureBox
    Friend WithEvents picManual10a As System.Windows.Forms.PictureBox
    Friend WithEvents cboManual10a As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual10b As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual20 As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual6a As System.Windows.Forms.ComboBox
    Friend WithEvents cboManual6b As System.Windows.Forms.ComboBox
    Friend WithEvents btnManualGo As System.Windows.Forms.Button
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtD6b As System.Windows.Forms.TextBox
    Friend WithEvents txtD6a As System.Windows.Forms.TextBox
    Friend WithEvents txtD20 As System.Windows.Forms.TextBox
    Friend WithEvents txtD10b As System.Windows.Forms.TextBox
    Friend WithEvents txtD10a As System.Windows.Forms.TextBox
End Class
