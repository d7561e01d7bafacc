<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayRotations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDisplayRotations))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnClose = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.WebBrowserV = New System.Windows.Forms.WebBrowser()
        Me.WebBrowserH = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(30, 30)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(693, 52)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnClose
        '
        Me.tbBtnClose.AutoSize = False
        Me.tbBtnClose.BackgroundImage = CType(resources.GetObject("tbBtnClose.BackgroundImage"), System.Drawing.Image)
        Me.tbBtnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.tbBtnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbBtnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbBtnClose.Name = "tbBtnClose"
        Me.tbBtnClose.Size = New System.Drawing.Size(34, 42)
        Me.tbBtnClose.ToolTipText = "Close"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.WebBrowserV, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.WebBrowserH, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 52)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(693, 368)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'WebBrowserV
        '
        Me.WebBrowserV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserV.Location = New System.Drawing.Point(3, 2)
        Me.WebBrowserV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WebBrowserV.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserV.Name = "WebBrowserV"
        Me.TableLayoutPanel1.SetRowSpan(Me.WebBrowserV, 2)
        Me.WebBrowserV.Size = New System.Drawing.Size(340, 364)
        Me.WebBrowserV.TabIndex = 0
        '
        'WebBrowserH
        '
        Me.WebBrowserH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserH.Location = New System.Drawing.Point(349, 2)
        Me.WebBrowserH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.WebBrowserH.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserH.Name = "WebBrowserH"
        Me.TableLayoutPanel1.SetRowSpan(Me.WebBrowserH, 2)
        Me.WebBrowserH.Size = New System.Drawing.Size(341, 364)
        Me.WebBrowserH.TabIndex = 1
        '
        'frmDisplayRotations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 420)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmDisplayRotations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDisplayRotations"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbBtnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents WebBrowserV As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowserH As System.Windows.Forms.WebBrowser
End Class
