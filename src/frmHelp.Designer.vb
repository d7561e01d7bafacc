<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.tblHelp = New System.Windows.Forms.TableLayoutPanel()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnHelpNextJump = New System.Windows.Forms.Button()
        Me.btnHelpPrevJump = New System.Windows.Forms.Button()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.btnHelpNext = New System.Windows.Forms.Button()
        Me.btnHelpPrev = New System.Windows.Forms.Button()
        Me.btnHelpClose = New System.Windows.Forms.Button()
        Me.picHelp = New System.Windows.Forms.PictureBox()
        Me.btnReload = New System.Windows.Forms.Button()
        Me.txtLabel = New System.Windows.Forms.TextBox()
        Me.txtNumber = New System.Windows.Forms.TextBox()
        Me.tblHelp.SuspendLayout()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.tblHelp.Controls.Add(Me.btnNew, 3, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpNextJump, 4, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpPrevJump, 1, 5)
        Me.tblHelp.Controls.Add(Me.txtHelp, 0, 1)
        Me.tblHelp.Controls.Add(Me.btnHelpNext, 5, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpPrev, 0, 5)
        Me.tblHelp.Controls.Add(Me.btnHelpClose, 0, 0)
        Me.tblHelp.Controls.Add(Me.picHelp, 5, 0)
        Me.tblHelp.Controls.Add(Me.btnReload, 2, 5)
        Me.tblHelp.Controls.Add(Me.txtLabel, 1, 0)
        Me.tblHelp.Controls.Add(Me.txtNumber, 4, 0)
        Me.tblHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblHelp.Location = New System.Drawing.Point(0, 0)
        Me.tblHelp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tblHelp.Name = "tblHelp"
        Me.tblHelp.RowCount = 6
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tblHelp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tblHelp.Size = New System.Drawing.Size(488, 355)
        Me.tblHelp.TabIndex = 967
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.Location = New System.Drawing.Point(246, 323)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 28)
        Me.btnNew.TabIndex = 11
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = False
        Me.btnNew.Visible = False
        '
        'btnHelpNextJump
        '
        Me.btnHelpNextJump.BackgroundImage = CType(resources.GetObject("btnHelpNextJump.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpNextJump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpNextJump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpNextJump.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnHelpNextJump.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnHelpNextJump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpNextJump.Location = New System.Drawing.Point(324, 319)
        Me.btnHelpNextJump.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpNextJump.Name = "btnHelpNextJump"
        Me.btnHelpNextJump.Size = New System.Drawing.Size(81, 36)
        Me.btnHelpNextJump.TabIndex = 7
        Me.btnHelpNextJump.UseVisualStyleBackColor = True
        Me.btnHelpNextJump.Visible = False
        '
        'btnHelpPrevJump
        '
        Me.btnHelpPrevJump.BackgroundImage = CType(resources.GetObject("btnHelpPrevJump.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpPrevJump.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpPrevJump.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpPrevJump.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnHelpPrevJump.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnHelpPrevJump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpPrevJump.Location = New System.Drawing.Point(81, 319)
        Me.btnHelpPrevJump.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpPrevJump.Name = "btnHelpPrevJump"
        Me.btnHelpPrevJump.Size = New System.Drawing.Size(81, 36)
        Me.btnHelpPrevJump.TabIndex = 6
        Me.btnHelpPrevJump.UseVisualStyleBackColor = True
        '
        'txtHelp
        '
        Me.tblHelp.SetColumnSpan(Me.txtHelp, 6)
        Me.txtHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHelp.Location = New System.Drawing.Point(3, 37)
        Me.txtHelp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.tblHelp.SetRowSpan(Me.txtHelp, 4)
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(482, 280)
        Me.txtHelp.TabIndex = 0
        '
        'btnHelpNext
        '
        Me.btnHelpNext.BackgroundImage = CType(resources.GetObject("btnHelpNext.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnHelpNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnHelpNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpNext.Location = New System.Drawing.Point(405, 319)
        Me.btnHelpNext.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpNext.Name = "btnHelpNext"
        Me.btnHelpNext.Size = New System.Drawing.Size(83, 36)
        Me.btnHelpNext.TabIndex = 1
        Me.btnHelpNext.UseVisualStyleBackColor = True
        '
        'btnHelpPrev
        '
        Me.btnHelpPrev.BackgroundImage = CType(resources.GetObject("btnHelpPrev.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpPrev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnHelpPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnHelpPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpPrev.Location = New System.Drawing.Point(0, 319)
        Me.btnHelpPrev.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpPrev.Name = "btnHelpPrev"
        Me.btnHelpPrev.Size = New System.Drawing.Size(81, 36)
        Me.btnHelpPrev.TabIndex = 2
        Me.btnHelpPrev.UseVisualStyleBackColor = True
        '
        'btnHelpClose
        '
        Me.btnHelpClose.BackgroundImage = CType(resources.GetObject("btnHelpClose.BackgroundImage"), System.Drawing.Image)
        Me.btnHelpClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnHelpClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHelpClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGreen
        Me.btnHelpClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnHelpClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelpClose.Location = New System.Drawing.Point(0, 0)
        Me.btnHelpClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelpClose.Name = "btnHelpClose"
        Me.btnHelpClose.Size = New System.Drawing.Size(81, 35)
        Me.btnHelpClose.TabIndex = 3
        Me.btnHelpClose.UseVisualStyleBackColor = True
        '
        'picHelp
        '
        Me.picHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picHelp.Image = CType(resources.GetObject("picHelp.Image"), System.Drawing.Image)
        Me.picHelp.Location = New System.Drawing.Point(405, 0)
        Me.picHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.picHelp.Name = "picHelp"
        Me.picHelp.Size = New System.Drawing.Size(83, 35)
        Me.picHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picHelp.TabIndex = 5
        Me.picHelp.TabStop = False
        '
        'btnReload
        '
        Me.btnReload.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnReload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnReload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReload.Location = New System.Drawing.Point(165, 323)
        Me.btnReload.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(75, 28)
        Me.btnReload.TabIndex = 8
        Me.btnReload.Text = "Reload"
        Me.btnReload.UseVisualStyleBackColor = False
        Me.btnReload.Visible = False
        '
        'txtLabel
        '
        Me.txtLabel.BackColor = System.Drawing.Color.Black
        Me.txtLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tblHelp.SetColumnSpan(Me.txtLabel, 3)
        Me.txtLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLabel.Enabled = False
        Me.txtLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabel.ForeColor = System.Drawing.Color.White
        Me.txtLabel.Location = New System.Drawing.Point(81, 0)
        Me.txtLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Size = New System.Drawing.Size(243, 23)
        Me.txtLabel.TabIndex = 9
        '
        'txtNumber
        '
        Me.txtNumber.BackColor = System.Drawing.Color.Black
        Me.txtNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumber.Enabled = False
        Me.txtNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumber.ForeColor = System.Drawing.Color.White
        Me.txtNumber.Location = New System.Drawing.Point(324, 0)
        Me.txtNumber.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(81, 23)
        Me.txtNumber.TabIndex = 10
        Me.txtNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNumber.Visible = False
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.tblHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.tblHelp.ResumeLayout(False)
        Me.tblHelp.PerformLayout()
        CType(Me.picHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tblHelp As TableLayoutPanel
    Friend WithEvents btnHelpNextJump As Button
    Friend WithEvents btnHelpPrevJump As Button
    Friend WithEvents txtHelp As TextBox
    Friend WithEvents btnHelpNext As Button
    Friend WithEvents btnHelpPrev As Button
    Friend WithEvents btnHelpClose As Button
    Friend WithEvents picHelp As PictureBox
    Friend WithEvents btnReload As Button
    Friend WithEvents txtLabel As TextBox
    Friend WithEvents txtNumber As TextBox
    Friend WithEvents btnNew As Button
End Class
