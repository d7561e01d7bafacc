Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart10()
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.WebBrowser1)
        Me.TabPage14.Controls.Add(Me.lblImportSeason)
        Me.TabPage14.AutoScroll = True
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(680, 560)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "Compare"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 23)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(662, 500)
        Me.WebBrowser1.TabIndex = 1004
        '
        'lblImportSeason
        '
        Me.lblImportSeason.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblImportSeason.Location = New System.Drawing.Point(3, 3)
        Me.lblImportSeason.Name = "lblImportSeason"
        Me.lblImportSeason.Size = New System.Drawing.Size(662, 20)
        Me.lblImportSeason.TabIndex = 1005
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label368)
        Me.TabPage15.Controls.Add(Me.TextBox2)
        Me.TabPage15.Controls.Add(Me.Label369)
        Me.TabPage15.Controls.Add(Me.TextBox3)
        Me.TabPage15.Controls.Add(Me.btnChangeTmAbbreviations)
        Me.TabPage15.Controls.Add(Me.btnPrgSetSeason)
        Me.TabPage15.Controls.Add(Me.btnClearAllP)
        Me.TabPage15.Controls.Add(Me.btnFindMistakes)
        Me.TabPage15.Controls.Add(Me.btnFindNonP)
        Me.TabPage15.Controls.Add(Me.btnSaveProgrammerNotes)
        Me.TabPage15.Controls.Add(Me.txtProgrammerNotes)
        Me.TabPage15.Controls.Add(Me.txtOutput)
        Me.TabPage15.AutoScroll = True
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(680, 560)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "Programmer"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Label368
        '
        Me.Label368.AutoSize = True
        Me.Label368.Location = New System.Drawing.Point(6, 9)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(118, 13)
        Me.Label368.TabIndex = 1006
        Me.Label368.Text = "Old Team"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(126, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(80, 20)
        Me.TextBox2.TabIndex = 1007
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(216, 9)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(118, 13)
        Me.Label369.TabIndex = 1008
        Me.Label369.Text = "New Team"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(336, 6)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.TextBox3.TabIndex = 1009
        '
        'btnChangeTmAbbreviations
        '
        Me.btnChangeTmAbbreviations.Location = New System.Drawing.Point(426, 6)
        Me.btnChangeTmAbbreviations.Name = "btnChangeTmAbbreviations"
        Me.btnChangeTmAbbreviations.Size = New System.Drawing.Size(195, 24)
        Me.btnChangeTmAbbreviations.TabIndex = 1010
        Me.btnChangeTmAbbreviations.Text = "Change Team Abbreviation"
        '
        'btnPrgSetSeason
        '
        Me.btnPrgSetSeason.Location = New System.Drawing.Point(6, 32)
        Me.btnPrgSetSeason.Name = "btnPrgSetSeason"
        Me.btnPrgSetSeason.Size = New System.Drawing.Size(195, 24)
        Me.btnPrgSetSeason.TabIndex = 1011
        Me.btnPrgSetSeason.Text = "Set Season"
        '
        'btnClearAllP
        '
        Me.btnClearAllP.Location = New System.Drawing.Point(216, 32)
        Me.btnClearAllP.Name = "btnClearAllP"
        Me.btnClearAllP.Size = New System.Drawing.Size(195, 24)
        Me.btnClearAllP.TabIndex = 1012
        Me.btnClearAllP.Text = "Clear Non-Pitchers P"
        '
        'btnFindMistakes
        '
        Me.btnFindMistakes.Location = New System.Drawing.Point(426, 32)
        Me.btnFindMistakes.Name = "btnFindMistakes"
        Me.btnFindMistakes.Size = New System.Drawing.Size(195, 24)
        Me.btnFindMistakes.TabIndex = 1013
        Me.btnFindMistakes.Text = "Find Mistakes"
        '
        'btnFindNonP
        '
        Me.btnFindNonP.Location = New System.Drawing.Point(6, 58)
        Me.btnFindNonP.Name = "btnFindNonP"
        Me.btnFindNonP.Size = New System.Drawing.Size(195, 24)
        Me.btnFindNonP.TabIndex = 1014
        Me.btnFindNonP.Text = "Find Non-P Pitching"
        '
        'btnSaveProgrammerNotes
        '
        Me.btnSaveProgrammerNotes.Location = New System.Drawing.Point(216, 58)
        Me.btnSaveProgrammerNotes.Name = "btnSaveProgrammerNotes"
        Me.btnSaveProgrammerNotes.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveProgrammerNotes.TabIndex = 1015
        Me.btnSaveProgrammerNotes.Text = "Save Programmer Notes"
        '
        'txtProgrammerNotes
        '
        Me.txtProgrammerNotes.Location = New System.Drawing.Point(6, 84)
        Me.txtProgrammerNotes.Name = "txtProgrammerNotes"
        Me.txtProgrammerNotes.Size = New System.Drawing.Size(640, 180)
        Me.txtProgrammerNotes.TabIndex = 1016
        Me.txtProgrammerNotes.Multiline = True
        Me.txtProgrammerNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'txtOutput
        '
        Me.txtOutput.Location = New System.Drawing.Point(6, 270)
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.Size = New System.Drawing.Size(640, 180)
        Me.txtOutput.TabIndex = 1017
        Me.txtOutput.Multiline = True
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    End Sub

End Class
