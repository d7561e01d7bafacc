<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBallPark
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTeam = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPicture = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnFenceColor = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTurf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numStType = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgvDimensions = New System.Windows.Forms.DataGridView()
        Me.colLane = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDepth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colShade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDistance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvWeather = New System.Windows.Forms.DataGridView()
        Me.colMonth = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTHi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTLo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTAvg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWind = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numStType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDimensions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvWeather, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTeam, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtName, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboPicture, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.btnFenceColor, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTurf, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.numStType, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvDimensions, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvWeather, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 10)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblTeam
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblTeam, 2)
        Me.lblTeam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.TabIndex = 0
        Me.lblTeam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ballpark name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtName.Name = "txtName"
        Me.txtName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Picture (Stadiums folder)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPicture
        '
        Me.cboPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboPicture.FormattingEnabled = True
        Me.cboPicture.Name = "cboPicture"
        Me.cboPicture.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Fence color"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFenceColor
        '
        Me.btnFenceColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFenceColor.Name = "btnFenceColor"
        Me.btnFenceColor.TabIndex = 6
        Me.btnFenceColor.Text = "Color..."
        Me.btnFenceColor.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Turf"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTurf
        '
        Me.txtTurf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTurf.Name = "txtTurf"
        Me.txtTurf.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Roof (0 open, 1 retractable, 2 dome)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numStType
        '
        Me.numStType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.numStType.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numStType.Name = "numStType"
        Me.numStType.TabIndex = 10
        Me.numStType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label6, 2)
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Dimensions (lane 1 = third-base side, 15 = first-base side)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dgvDimensions
        '
        Me.dgvDimensions.AllowUserToAddRows = False
        Me.dgvDimensions.AllowUserToDeleteRows = False
        Me.dgvDimensions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDimensions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLane, Me.colDepth, Me.colHeight, Me.colShade, Me.colDistance})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvDimensions, 2)
        Me.dgvDimensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDimensions.Name = "dgvDimensions"
        Me.dgvDimensions.RowHeadersVisible = False
        Me.dgvDimensions.TabIndex = 12
        '
        'colLane
        '
        Me.colLane.HeaderText = "Lane"
        Me.colLane.Name = "colLane"
        Me.colLane.ReadOnly = True
        '
        'colDepth
        '
        Me.colDepth.HeaderText = "Fence depth"
        Me.colDepth.Name = "colDepth"
        '
        'colHeight
        '
        Me.colHeight.HeaderText = "Height"
        Me.colHeight.Name = "colHeight"
        '
        'colShade
        '
        Me.colShade.HeaderText = "Shade"
        Me.colShade.Name = "colShade"
        '
        'colDistance
        '
        Me.colDistance.HeaderText = "Distance (ft)"
        Me.colDistance.Name = "colDistance"
        '
        'Label7
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label7, 2)
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Weather by month"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dgvWeather
        '
        Me.dgvWeather.AllowUserToAddRows = False
        Me.dgvWeather.AllowUserToDeleteRows = False
        Me.dgvWeather.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWeather.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMonth, Me.colTHi, Me.colTLo, Me.colTAvg, Me.colRain, Me.colWind})
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgvWeather, 2)
        Me.dgvWeather.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWeather.Name = "dgvWeather"
        Me.dgvWeather.RowHeadersVisible = False
        Me.dgvWeather.TabIndex = 14
        '
        'colMonth
        '
        Me.colMonth.HeaderText = "Month"
        Me.colMonth.Name = "colMonth"
        Me.colMonth.ReadOnly = True
        '
        'colTHi
        '
        Me.colTHi.HeaderText = "High temp"
        Me.colTHi.Name = "colTHi"
        '
        'colTLo
        '
        Me.colTLo.HeaderText = "Low temp"
        Me.colTLo.Name = "colTLo"
        '
        'colTAvg
        '
        Me.colTAvg.HeaderText = "Avg temp"
        Me.colTAvg.Name = "colTAvg"
        '
        'colRain
        '
        Me.colRain.HeaderText = "Rain"
        Me.colRain.Name = "colRain"
        '
        'colWind
        '
        Me.colWind.HeaderText = "Wind"
        Me.colWind.Name = "colWind"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnSave, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmBallPark
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(640, 760)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmBallPark"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ballpark"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.numStType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDimensions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvWeather, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPicture As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnFenceColor As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTurf As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numStType As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgvDimensions As System.Windows.Forms.DataGridView
    Friend WithEvents colLane As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDepth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colShade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDistance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dgvWeather As System.Windows.Forms.DataGridView
    Friend WithEvents colMonth As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTHi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTLo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTAvg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colWind As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
