<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMedical
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMedical))
        Me.tbBtnMarkAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbBtnRestMarked = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnRestAll = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnUnmarkAll = New System.Windows.Forms.ToolStripButton()
        Me.lblTeam = New System.Windows.Forms.Label()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbBtnMarkAll
        '
        Me.tbBtnMarkAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnMarkAll.Image = CType(resources.GetObject("tbBtnMarkAll.Image"), System.Drawing.Image)
        Me.tbBtnMarkAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnMarkAll.Name = "tbBtnMarkAll"
        Me.tbBtnMarkAll.Size = New System.Drawing.Size(28, 35)
        Me.tbBtnMarkAll.Text = "ToolStripButton1"
        Me.tbBtnMarkAll.ToolTipText = "Mark All"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.ToolStripSeparator1, Me.ProgressBar1, Me.tbBtnRestMarked, Me.tbBtnRestAll, Me.tbBtnUnmarkAll, Me.tbBtnMarkAll})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(896, 38)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnExit.Image = CType(resources.GetObject("tbBtnExit.Image"), System.Drawing.Image)
        Me.tbBtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Size = New System.Drawing.Size(28, 35)
        Me.tbBtnExit.ToolTipText = "Close"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.DarkGreen
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 35)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'tbBtnRestMarked
        '
        Me.tbBtnRestMarked.BackColor = System.Drawing.Color.YellowGreen
        Me.tbBtnRestMarked.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRestMarked.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBtnRestMarked.ForeColor = System.Drawing.Color.Black
        Me.tbBtnRestMarked.Image = CType(resources.GetObject("tbBtnRestMarked.Image"), System.Drawing.Image)
        Me.tbBtnRestMarked.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnRestMarked.Name = "tbBtnRestMarked"
        Me.tbBtnRestMarked.Size = New System.Drawing.Size(137, 35)
        Me.tbBtnRestMarked.Text = "Rest Marked"
        Me.tbBtnRestMarked.ToolTipText = "Rest Marked"
        '
        'tbBtnRestAll
        '
        Me.tbBtnRestAll.BackColor = System.Drawing.Color.DarkGreen
        Me.tbBtnRestAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRestAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBtnRestAll.ForeColor = System.Drawing.Color.White
        Me.tbBtnRestAll.Image = CType(resources.GetObject("tbBtnRestAll.Image"), System.Drawing.Image)
        Me.tbBtnRestAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnRestAll.Name = "tbBtnRestAll"
        Me.tbBtnRestAll.Size = New System.Drawing.Size(162, 35)
        Me.tbBtnRestAll.Text = "Rest All Teams"
        Me.tbBtnRestAll.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'tbBtnUnmarkAll
        '
        Me.tbBtnUnmarkAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnUnmarkAll.Image = CType(resources.GetObject("tbBtnUnmarkAll.Image"), System.Drawing.Image)
        Me.tbBtnUnmarkAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnUnmarkAll.Name = "tbBtnUnmarkAll"
        Me.tbBtnUnmarkAll.Size = New System.Drawing.Size(28, 35)
        Me.tbBtnUnmarkAll.Text = "ToolStripButton1"
        Me.tbBtnUnmarkAll.ToolTipText = "Unmark All"
        '
        'lblTeam
        '
        Me.lblTeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblTeam.AutoSize = True
        Me.lblTeam.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Location = New System.Drawing.Point(3, 0)
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.Size = New System.Drawing.Size(442, 63)
        Me.lblTeam.TabIndex = 1
        Me.lblTeam.Text = "Team"
        Me.lblTeam.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.CheckedListBox1, 2)
        Me.CheckedListBox1.ColumnWidth = 250
        Me.CheckedListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CheckedListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(3, 65)
        Me.CheckedListBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CheckedListBox1.MultiColumn = True
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(890, 424)
        Me.CheckedListBox1.TabIndex = 2
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblTeam, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CheckedListBox1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 12.83096!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 87.16904!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(896, 491)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'frmMedical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(896, 491)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmMedical"
        Me.ShowInTaskbar = False
        Me.Text = "Medical"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbBtnMarkAll As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tbBtnExit As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ProgressBar1 As ToolStripProgressBar
    Friend WithEvents tbBtnRestMarked As ToolStripButton
    Friend WithEvents tbBtnRestAll As ToolStripButton
    Friend WithEvents tbBtnUnmarkAll As ToolStripButton
    Friend WithEvents lblTeam As Label
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
