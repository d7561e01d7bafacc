Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart4()
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label61)
        Me.TabPage2.Controls.Add(Me.Label62)
        Me.TabPage2.Controls.Add(Me.Label63)
        Me.TabPage2.Controls.Add(Me.Label64)
        Me.TabPage2.Controls.Add(Me.Label65)
        Me.TabPage2.Controls.Add(Me.Label66)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label68)
        Me.TabPage2.Controls.Add(Me.txtVsLHPGrade)
        Me.TabPage2.Controls.Add(Me.txtVsIFGradeL)
        Me.TabPage2.Controls.Add(Me.txtVsOFGradeL)
        Me.TabPage2.Controls.Add(Me.txtVsRHPGrade)
        Me.TabPage2.Controls.Add(Me.txtVsIFGradeR)
        Me.TabPage2.Controls.Add(Me.txtVsOFGradeR)
        Me.TabPage2.Controls.Add(Me.txtBuntGrade)
        Me.TabPage2.Controls.Add(Me.txtHRGrade)
        Me.TabPage2.Controls.Add(Me.Label69)
        Me.TabPage2.Controls.Add(Me.txtVsLHP2)
        Me.TabPage2.Controls.Add(Me.txtVsIF2L)
        Me.TabPage2.Controls.Add(Me.txtVsOF2L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP2)
        Me.TabPage2.Controls.Add(Me.txtVsIF2R)
        Me.TabPage2.Controls.Add(Me.txtVsOF2R)
        Me.TabPage2.Controls.Add(Me.txtBunt2)
        Me.TabPage2.Controls.Add(Me.txtHR2)
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.txtVsLHP3)
        Me.TabPage2.Controls.Add(Me.txtVsIF3L)
        Me.TabPage2.Controls.Add(Me.txtVsOF3L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP3)
        Me.TabPage2.Controls.Add(Me.txtVsIF3R)
        Me.TabPage2.Controls.Add(Me.txtVsOF3R)
        Me.TabPage2.Controls.Add(Me.txtBunt3)
        Me.TabPage2.Controls.Add(Me.txtHR3)
        Me.TabPage2.Controls.Add(Me.Label71)
        Me.TabPage2.Controls.Add(Me.txtVsLHP4)
        Me.TabPage2.Controls.Add(Me.txtVsIF4L)
        Me.TabPage2.Controls.Add(Me.txtVsOF4L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP4)
        Me.TabPage2.Controls.Add(Me.txtVsIF4R)
        Me.TabPage2.Controls.Add(Me.txtVsOF4R)
        Me.TabPage2.Controls.Add(Me.txtBunt4)
        Me.TabPage2.Controls.Add(Me.txtHR4)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.txtVsLHP5)
        Me.TabPage2.Controls.Add(Me.txtVsIF5L)
        Me.TabPage2.Controls.Add(Me.txtVsOF5L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP5)
        Me.TabPage2.Controls.Add(Me.txtVsIF5R)
        Me.TabPage2.Controls.Add(Me.txtVsOF5R)
        Me.TabPage2.Controls.Add(Me.txtBunt5)
        Me.TabPage2.Controls.Add(Me.txtHR5)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.txtVsLHP6)
        Me.TabPage2.Controls.Add(Me.txtVsIF6L)
        Me.TabPage2.Controls.Add(Me.txtVsOF6L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP6)
        Me.TabPage2.Controls.Add(Me.txtVsIF6R)
        Me.TabPage2.Controls.Add(Me.txtVsOF6R)
        Me.TabPage2.Controls.Add(Me.txtBunt6)
        Me.TabPage2.Controls.Add(Me.txtHR6)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.txtVsLHP7)
        Me.TabPage2.Controls.Add(Me.txtVsIF7L)
        Me.TabPage2.Controls.Add(Me.txtVsOF7L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP7)
        Me.TabPage2.Controls.Add(Me.txtVsIF7R)
        Me.TabPage2.Controls.Add(Me.txtVsOF7R)
        Me.TabPage2.Controls.Add(Me.txtBunt7)
        Me.TabPage2.Controls.Add(Me.txtHR7)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.txtVsLHP8)
        Me.TabPage2.Controls.Add(Me.txtVsIF8L)
        Me.TabPage2.Controls.Add(Me.txtVsOF8L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP8)
        Me.TabPage2.Controls.Add(Me.txtVsIF8R)
        Me.TabPage2.Controls.Add(Me.txtVsOF8R)
        Me.TabPage2.Controls.Add(Me.txtBunt8)
        Me.TabPage2.Controls.Add(Me.txtHR8)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.txtVsLHP9)
        Me.TabPage2.Controls.Add(Me.txtVsIF9L)
        Me.TabPage2.Controls.Add(Me.txtVsOF9L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP9)
        Me.TabPage2.Controls.Add(Me.txtVsIF9R)
        Me.TabPage2.Controls.Add(Me.txtVsOF9R)
        Me.TabPage2.Controls.Add(Me.txtBunt9)
        Me.TabPage2.Controls.Add(Me.txtHR9)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.txtVsLHP10)
        Me.TabPage2.Controls.Add(Me.txtVsIF10L)
        Me.TabPage2.Controls.Add(Me.txtVsOF10L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP10)
        Me.TabPage2.Controls.Add(Me.txtVsIF10R)
        Me.TabPage2.Controls.Add(Me.txtVsOF10R)
        Me.TabPage2.Controls.Add(Me.txtBunt10)
        Me.TabPage2.Controls.Add(Me.txtHR10)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.txtVsLHP11)
        Me.TabPage2.Controls.Add(Me.txtVsIF11L)
        Me.TabPage2.Controls.Add(Me.txtVsOF11L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP11)
        Me.TabPage2.Controls.Add(Me.txtVsIF11R)
        Me.TabPage2.Controls.Add(Me.txtVsOF11R)
        Me.TabPage2.Controls.Add(Me.txtBunt11)
        Me.TabPage2.Controls.Add(Me.txtHR11)
        Me.TabPage2.Controls.Add(Me.Label79)
        Me.TabPage2.Controls.Add(Me.txtVsLHP12)
        Me.TabPage2.Controls.Add(Me.txtVsIF12L)
        Me.TabPage2.Controls.Add(Me.txtVsOF12L)
        Me.TabPage2.Controls.Add(Me.txtVsRHP12)
        Me.TabPage2.Controls.Add(Me.txtVsIF12R)
        Me.TabPage2.Controls.Add(Me.txtVsOF12R)
        Me.TabPage2.Controls.Add(Me.txtBunt12)
        Me.TabPage2.Controls.Add(Me.txtHR12)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.txtPwrL2)
        Me.TabPage2.Controls.Add(Me.txtPwrR2)
        Me.TabPage2.Controls.Add(Me.Label83)
        Me.TabPage2.Controls.Add(Me.txtPwrL3)
        Me.TabPage2.Controls.Add(Me.txtPwrR3)
        Me.TabPage2.Controls.Add(Me.Label84)
        Me.TabPage2.Controls.Add(Me.txtPwrL4)
        Me.TabPage2.Controls.Add(Me.txtPwrR4)
        Me.TabPage2.Controls.Add(Me.Label85)
        Me.TabPage2.Controls.Add(Me.txtPwrL5)
        Me.TabPage2.Controls.Add(Me.txtPwrR5)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.txtPwrL6)
        Me.TabPage2.Controls.Add(Me.txtPwrR6)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.txtPwrL7)
        Me.TabPage2.Controls.Add(Me.txtPwrR7)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.txtPwrL8)
        Me.TabPage2.Controls.Add(Me.txtPwrR8)
        Me.TabPage2.Controls.Add(Me.Label89)
        Me.TabPage2.Controls.Add(Me.txtPwrL9)
        Me.TabPage2.Controls.Add(Me.txtPwrR9)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.txtPwrL10)
        Me.TabPage2.Controls.Add(Me.txtPwrR10)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.txtPwrL11)
        Me.TabPage2.Controls.Add(Me.txtPwrR11)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.txtPwrL12)
        Me.TabPage2.Controls.Add(Me.txtPwrR12)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.txtCntBat00)
        Me.TabPage2.Controls.Add(Me.Label95)
        Me.TabPage2.Controls.Add(Me.txtCntBat01)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.txtCntBat02)
        Me.TabPage2.Controls.Add(Me.Label97)
        Me.TabPage2.Controls.Add(Me.txtCntBat10)
        Me.TabPage2.Controls.Add(Me.Label98)
        Me.TabPage2.Controls.Add(Me.txtCntBat11)
        Me.TabPage2.Controls.Add(Me.Label99)
        Me.TabPage2.Controls.Add(Me.txtCntBat12)
        Me.TabPage2.Controls.Add(Me.Label100)
        Me.TabPage2.Controls.Add(Me.txtCntBat20)
        Me.TabPage2.Controls.Add(Me.Label101)
        Me.TabPage2.Controls.Add(Me.txtCntBat21)
        Me.TabPage2.Controls.Add(Me.Label102)
        Me.TabPage2.Controls.Add(Me.txtCntBat22)
        Me.TabPage2.Controls.Add(Me.Label103)
        Me.TabPage2.Controls.Add(Me.txtCntBat30)
        Me.TabPage2.Controls.Add(Me.Label104)
        Me.TabPage2.Controls.Add(Me.txtCntBat31)
        Me.TabPage2.Controls.Add(Me.Label105)
        Me.TabPage2.Controls.Add(Me.txtCntBat32)
        Me.TabPage2.Controls.Add(Me.Label106)
        Me.TabPage2.Controls.Add(Me.txtCntBatPit)
        Me.TabPage2.Controls.Add(Me.Label107)
        Me.TabPage2.Controls.Add(Me.txtPowerGradeR)
        Me.TabPage2.Controls.Add(Me.Label108)
        Me.TabPage2.Controls.Add(Me.txtGFRatioBatL)
        Me.TabPage2.Controls.Add(Me.Label109)
        Me.TabPage2.Controls.Add(Me.txtPullLeftPctL)
        Me.TabPage2.Controls.Add(Me.Label110)
        Me.TabPage2.Controls.Add(Me.txtGFRatioBatR)
        Me.TabPage2.Controls.Add(Me.Label111)
        Me.TabPage2.Controls.Add(Me.txtPullLeftPctR)
        Me.TabPage2.Controls.Add(Me.Label112)
        Me.TabPage2.Controls.Add(Me.txtPowerGradeL)
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(680, 560)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Batter Card"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(50, 9)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(46, 13)
        Me.Label60.TabIndex = 170
        Me.Label60.Text = "VsLHP"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(100, 9)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(46, 13)
        Me.Label61.TabIndex = 171
        Me.Label61.Text = "VsIFL"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(150, 9)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(46, 13)
        Me.Label62.TabIndex = 172
        Me.Label62.Text = "VsOFL"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(200, 9)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(46, 13)
        Me.Label63.TabIndex = 173
        Me.Label63.Text = "VsRHP"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(250, 9)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(46, 13)
        Me.Label64.TabIndex = 174
        Me.Label64.Text = "VsIFR"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(300, 9)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(46, 13)
        Me.Label65.TabIndex = 175
        Me.Label65.Text = "VsOFR"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(350, 9)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(46, 13)
        Me.Label66.TabIndex = 176
        Me.Label66.Text = "Bunt"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(400, 9)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(46, 13)
        Me.Label67.TabIndex = 177
        Me.Label67.Text = "HR"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(6, 29)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(40, 13)
        Me.Label68.TabIndex = 178
        Me.Label68.Text = "Gr"
        '
        'txtVsLHPGrade
        '
        Me.txtVsLHPGrade.Location = New System.Drawing.Point(50, 26)
        Me.txtVsLHPGrade.Name = "txtVsLHPGrade"
        Me.txtVsLHPGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHPGrade.TabIndex = 179
        '
        'txtVsIFGradeL
        '
        Me.txtVsIFGradeL.Location = New System.Drawing.Point(100, 26)
        Me.txtVsIFGradeL.Name = "txtVsIFGradeL"
        Me.txtVsIFGradeL.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIFGradeL.TabIndex = 180
        '
        'txtVsOFGradeL
        '
        Me.txtVsOFGradeL.Location = New System.Drawing.Point(150, 26)
        Me.txtVsOFGradeL.Name = "txtVsOFGradeL"
        Me.txtVsOFGradeL.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOFGradeL.TabIndex = 181
        '
        'txtVsRHPGrade
        '
        Me.txtVsRHPGrade.Location = New System.Drawing.Point(200, 26)
        Me.txtVsRHPGrade.Name = "txtVsRHPGrade"
        Me.txtVsRHPGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHPGrade.TabIndex = 182
        '
        'txtVsIFGradeR
        '
        Me.txtVsIFGradeR.Location = New System.Drawing.Point(250, 26)
        Me.txtVsIFGradeR.Name = "txtVsIFGradeR"
        Me.txtVsIFGradeR.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIFGradeR.TabIndex = 183
        '
        'txtVsOFGradeR
        '
        Me.txtVsOFGradeR.Location = New System.Drawing.Point(300, 26)
        Me.txtVsOFGradeR.Name = "txtVsOFGradeR"
        Me.txtVsOFGradeR.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOFGradeR.TabIndex = 184
        '
        'txtBuntGrade
        '
        Me.txtBuntGrade.Location = New System.Drawing.Point(350, 26)
        Me.txtBuntGrade.Name = "txtBuntGrade"
        Me.txtBuntGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtBuntGrade.TabIndex = 185
        '
        'txtHRGrade
        '
        Me.txtHRGrade.Location = New System.Drawing.Point(400, 26)
        Me.txtHRGrade.Name = "txtHRGrade"
        Me.txtHRGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtHRGrade.TabIndex = 186
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(6, 53)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(40, 13)
        Me.Label69.TabIndex = 187
        Me.Label69.Text = "2"
        '
        'txtVsLHP2
        '
        Me.txtVsLHP2.Location = New System.Drawing.Point(50, 50)
        Me.txtVsLHP2.Name = "txtVsLHP2"
        Me.txtVsLHP2.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP2.TabIndex = 188
        '
        'txtVsIF2L
        '
        Me.txtVsIF2L.Location = New System.Drawing.Point(100, 50)
        Me.txtVsIF2L.Name = "txtVsIF2L"
        Me.txtVsIF2L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF2L.TabIndex = 189
        '
        'txtVsOF2L
        '
        Me.txtVsOF2L.Location = New System.Drawing.Point(150, 50)
        Me.txtVsOF2L.Name = "txtVsOF2L"
        Me.txtVsOF2L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF2L.TabIndex = 190
        '
        'txtVsRHP2
        '
        Me.txtVsRHP2.Location = New System.Drawing.Point(200, 50)
        Me.txtVsRHP2.Name = "txtVsRHP2"
        Me.txtVsRHP2.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP2.TabIndex = 191
        '
        'txtVsIF2R
        '
        Me.txtVsIF2R.Location = New System.Drawing.Point(250, 50)
        Me.txtVsIF2R.Name = "txtVsIF2R"
        Me.txtVsIF2R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF2R.TabIndex = 192
        '
        'txtVsOF2R
        '
        Me.txtVsOF2R.Location = New System.Drawing.Point(300, 50)
        Me.txtVsOF2R.Name = "txtVsOF2R"
        Me.txtVsOF2R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF2R.TabIndex = 193
        '
        'txtBunt2
        '
        Me.txtBunt2.Location = New System.Drawing.Point(350, 50)
        Me.txtBunt2.Name = "txtBunt2"
        Me.txtBunt2.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt2.TabIndex = 194
        '
        'txtHR2
        '
        Me.txtHR2.Location = New System.Drawing.Point(400, 50)
        Me.txtHR2.Name = "txtHR2"
        Me.txtHR2.Size = New System.Drawing.Size(46, 20)
        Me.txtHR2.TabIndex = 195
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 77)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 13)
        Me.Label70.TabIndex = 196
        Me.Label70.Text = "3"
        '
        'txtVsLHP3
        '
        Me.txtVsLHP3.Location = New System.Drawing.Point(50, 74)
        Me.txtVsLHP3.Name = "txtVsLHP3"
        Me.txtVsLHP3.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP3.TabIndex = 197
        '
        'txtVsIF3L
        '
        Me.txtVsIF3L.Location = New System.Drawing.Point(100, 74)
        Me.txtVsIF3L.Name = "txtVsIF3L"
        Me.txtVsIF3L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF3L.TabIndex = 198
        '
        'txtVsOF3L
        '
        Me.txtVsOF3L.Location = New System.Drawing.Point(150, 74)
        Me.txtVsOF3L.Name = "txtVsOF3L"
        Me.txtVsOF3L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF3L.TabIndex = 199
        '
        'txtVsRHP3
        '
        Me.txtVsRHP3.Location = New System.Drawing.Point(200, 74)
        Me.txtVsRHP3.Name = "txtVsRHP3"
        Me.txtVsRHP3.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP3.TabIndex = 200
        '
        'txtVsIF3R
        '
        Me.txtVsIF3R.Location = New System.Drawing.Point(250, 74)
        Me.txtVsIF3R.Name = "txtVsIF3R"
        Me.txtVsIF3R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF3R.TabIndex = 201
        '
        'txtVsOF3R
        '
        Me.txtVsOF3R.Location = New System.Drawing.Point(300, 74)
        Me.txtVsOF3R.Name = "txtVsOF3R"
        Me.txtVsOF3R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF3R.TabIndex = 202
        '
        'txtBunt3
        '
        Me.txtBunt3.Location = New System.Drawing.Point(350, 74)
        Me.txtBunt3.Name = "txtBunt3"
        Me.txtBunt3.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt3.TabIndex = 203
        '
        'txtHR3
        '
        Me.txtHR3.Location = New System.Drawing.Point(400, 74)
        Me.txtHR3.Name = "txtHR3"
        Me.txtHR3.Size = New System.Drawing.Size(46, 20)
        Me.txtHR3.TabIndex = 204
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(6, 101)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(40, 13)
        Me.Label71.TabIndex = 205
        Me.Label71.Text = "4"
        '
        'txtVsLHP4
        '
        Me.txtVsLHP4.Location = New System.Drawing.Point(50, 98)
        Me.txtVsLHP4.Name = "txtVsLHP4"
        Me.txtVsLHP4.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP4.TabIndex = 206
        '
        'txtVsIF4L
        '
        Me.txtVsIF4L.Location = New System.Drawing.Point(100, 98)
        Me.txtVsIF4L.Name = "txtVsIF4L"
        Me.txtVsIF4L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF4L.TabIndex = 207
        '
        'txtVsOF4L
        '
        Me.txtVsOF4L.Location = New System.Drawing.Point(150, 98)
        Me.txtVsOF4L.Name = "txtVsOF4L"
        Me.txtVsOF4L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF4L.TabIndex = 208
        '
        'txtVsRHP4
        '
        Me.txtVsRHP4.Location = New System.Drawing.Point(200, 98)
        Me.txtVsRHP4.Name = "txtVsRHP4"
        Me.txtVsRHP4.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP4.TabIndex = 209
        '
        'txtVsIF4R
        '
        Me.txtVsIF4R.Location = New System.Drawing.Point(250, 98)
        Me.txtVsIF4R.Name = "txtVsIF4R"
        Me.txtVsIF4R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF4R.TabIndex = 210
        '
        'txtVsOF4R
        '
        Me.txtVsOF4R.Location = New System.Drawing.Point(300, 98)
        Me.txtVsOF4R.Name = "txtVsOF4R"
        Me.txtVsOF4R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF4R.TabIndex = 211
        '
        'txtBunt4
        '
        Me.txtBunt4.Location = New System.Drawing.Point(350, 98)
        Me.txtBunt4.Name = "txtBunt4"
        Me.txtBunt4.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt4.TabIndex = 212
        '
        'txtHR4
        '
        Me.txtHR4.Location = New System.Drawing.Point(400, 98)
        Me.txtHR4.Name = "txtHR4"
        Me.txtHR4.Size = New System.Drawing.Size(46, 20)
        Me.txtHR4.TabIndex = 213
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(6, 125)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(40, 13)
        Me.Label72.TabIndex = 214
        Me.Label72.Text = "5"
        '
        'txtVsLHP5
        '
        Me.txtVsLHP5.Location = New System.Drawing.Point(50, 122)
        Me.txtVsLHP5.Name = "txtVsLHP5"
        Me.txtVsLHP5.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP5.TabIndex = 215
        '
        'txtVsIF5L
        '
        Me.txtVsIF5L.Location = New System.Drawing.Point(100, 122)
        Me.txtVsIF5L.Name = "txtVsIF5L"
        Me.txtVsIF5L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF5L.TabIndex = 216
        '
        'txtVsOF5L
        '
        Me.txtVsOF5L.Location = New System.Drawing.Point(150, 122)
        Me.txtVsOF5L.Name = "txtVsOF5L"
        Me.txtVsOF5L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF5L.TabIndex = 217
        '
        'txtVsRHP5
        '
        Me.txtVsRHP5.Location = New System.Drawing.Point(200, 122)
        Me.txtVsRHP5.Name = "txtVsRHP5"
        Me.txtVsRHP5.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP5.TabIndex = 218
        '
        'txtVsIF5R
        '
        Me.txtVsIF5R.Location = New System.Drawing.Point(250, 122)
        Me.txtVsIF5R.Name = "txtVsIF5R"
        Me.txtVsIF5R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF5R.TabIndex = 219
        '
        'txtVsOF5R
        '
        Me.txtVsOF5R.Location = New System.Drawing.Point(300, 122)
        Me.txtVsOF5R.Name = "txtVsOF5R"
        Me.txtVsOF5R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF5R.TabIndex = 220
        '
        'txtBunt5
        '
        Me.txtBunt5.Location = New System.Drawing.Point(350, 122)
        Me.txtBunt5.Name = "txtBunt5"
        Me.txtBunt5.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt5.TabIndex = 221
        '
        'txtHR5
        '
        Me.txtHR5.Location = New System.Drawing.Point(400, 122)
        Me.txtHR5.Name = "txtHR5"
        Me.txtHR5.Size = New System.Drawing.Size(46, 20)
        Me.txtHR5.TabIndex = 222
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(6, 149)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(40, 13)
        Me.Label73.TabIndex = 223
        Me.Label73.Text = "6"
        '
        'txtVsLHP6
        '
        Me.txtVsLHP6.Location = New System.Drawing.Point(50, 146)
        Me.txtVsLHP6.Name = "txtVsLHP6"
        Me.txtVsLHP6.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP6.TabIndex = 224
        '
        'txtVsIF6L
        '
        Me.txtVsIF6L.Location = New System.Drawing.Point(100, 146)
        Me.txtVsIF6L.Name = "txtVsIF6L"
        Me.txtVsIF6L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF6L.TabIndex = 225
        '
        'txtVsOF6L
        '
        Me.txtVsOF6L.Location = New System.Drawing.Point(150, 146)
        Me.txtVsOF6L.Name = "txtVsOF6L"
        Me.txtVsOF6L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF6L.TabIndex = 226
        '
        'txtVsRHP6
        '
        Me.txtVsRHP6.Location = New System.Drawing.Point(200, 146)
        Me.txtVsRHP6.Name = "txtVsRHP6"
        Me.txtVsRHP6.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP6.TabIndex = 227
        '
        'txtVsIF6R
        '
        Me.txtVsIF6R.Location = New System.Drawing.Point(250, 146)
        Me.txtVsIF6R.Name = "txtVsIF6R"
        Me.txtVsIF6R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF6R.TabIndex = 228
        '
        'txtVsOF6R
        '
        Me.txtVsOF6R.Location = New System.Drawing.Point(300, 146)
        Me.txtVsOF6R.Name = "txtVsOF6R"
        Me.txtVsOF6R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF6R.TabIndex = 229
        '
        'txtBunt6
        '
        Me.txtBunt6.Location = New System.Drawing.Point(350, 146)
        Me.txtBunt6.Name = "txtBunt6"
        Me.txtBunt6.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt6.TabIndex = 230
        '
        'txtHR6
        '
        Me.txtHR6.Location = New System.Drawing.Point(400, 146)
        Me.txtHR6.Name = "txtHR6"
        Me.txtHR6.Size = New System.Drawing.Size(46, 20)
        Me.txtHR6.TabIndex = 231
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(6, 173)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(40, 13)
        Me.Label74.TabIndex = 232
        Me.Label74.Text = "7"
        '
        'txtVsLHP7
        '
        Me.txtVsLHP7.Location = New System.Drawing.Point(50, 170)
        Me.txtVsLHP7.Name = "txtVsLHP7"
        Me.txtVsLHP7.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP7.TabIndex = 233
        '
        'txtVsIF7L
        '
        Me.txtVsIF7L.Location = New System.Drawing.Point(100, 170)
        Me.txtVsIF7L.Name = "txtVsIF7L"
        Me.txtVsIF7L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF7L.TabIndex = 234
        '
        'txtVsOF7L
        '
        Me.txtVsOF7L.Location = New System.Drawing.Point(150, 170)
        Me.txtVsOF7L.Name = "txtVsOF7L"
        Me.txtVsOF7L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF7L.TabIndex = 235
        '
        'txtVsRHP7
        '
        Me.txtVsRHP7.Location = New System.Drawing.Point(200, 170)
        Me.txtVsRHP7.Name = "txtVsRHP7"
        Me.txtVsRHP7.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP7.TabIndex = 236
        '
        'txtVsIF7R
        '
        Me.txtVsIF7R.Location = New System.Drawing.Point(250, 170)
        Me.txtVsIF7R.Name = "txtVsIF7R"
        Me.txtVsIF7R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF7R.TabIndex = 237
        '
        'txtVsOF7R
        '
        Me.txtVsOF7R.Location = New System.Drawing.Point(300, 170)
        Me.txtVsOF7R.Name = "txtVsOF7R"
        Me.txtVsOF7R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF7R.TabIndex = 238
        '
        'txtBunt7
        '
        Me.txtBunt7.Location = New System.Drawing.Point(350, 170)
        Me.txtBunt7.Name = "txtBunt7"
        Me.txtBunt7.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt7.TabIndex = 239
        '
        'txtHR7
        '
        Me.txtHR7.Location = New System.Drawing.Point(400, 170)
        Me.txtHR7.Name = "txtHR7"
        Me.txtHR7.Size = New System.Drawing.Size(46, 20)
        Me.txtHR7.TabIndex = 240
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(6, 197)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(40, 13)
        Me.Label75.TabIndex = 241
        Me.Label75.Text = "8"
        '
        'txtVsLHP8
        '
        Me.txtVsLHP8.Location = New System.Drawing.Point(50, 194)
        Me.txtVsLHP8.Name = "txtVsLHP8"
        Me.txtVsLHP8.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP8.TabIndex = 242
        '
        'txtVsIF8L
        '
        Me.txtVsIF8L.Location = New System.Drawing.Point(100, 194)
        Me.txtVsIF8L.Name = "txtVsIF8L"
        Me.txtVsIF8L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF8L.TabIndex = 243
        '
        'txtVsOF8L
        '
        Me.txtVsOF8L.Location = New System.Drawing.Point(150, 194)
        Me.txtVsOF8L.Name = "txtVsOF8L"
        Me.txtVsOF8L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF8L.TabIndex = 244
        '
        'txtVsRHP8
        '
        Me.txtVsRHP8.Location = New System.Drawing.Point(200, 194)
        Me.txtVsRHP8.Name = "txtVsRHP8"
        Me.txtVsRHP8.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP8.TabIndex = 245
        '
        'txtVsIF8R
        '
        Me.txtVsIF8R.Location = New System.Drawing.Point(250, 194)
        Me.txtVsIF8R.Name = "txtVsIF8R"
        Me.txtVsIF8R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF8R.TabIndex = 246
        '
        'txtVsOF8R
        '
        Me.txtVsOF8R.Location = New System.Drawing.Point(300, 194)
        Me.txtVsOF8R.Name = "txtVsOF8R"
        Me.txtVsOF8R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF8R.TabIndex = 247
        '
        'txtBunt8
        '
        Me.txtBunt8.Location = New System.Drawing.Point(350, 194)
        Me.txtBunt8.Name = "txtBunt8"
        Me.txtBunt8.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt8.TabIndex = 248
        '
        'txtHR8
        '
        Me.txtHR8.Location = New System.Drawing.Point(400, 194)
        Me.txtHR8.Name = "txtHR8"
        Me.txtHR8.Size = New System.Drawing.Size(46, 20)
        Me.txtHR8.TabIndex = 249
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(6, 221)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 13)
        Me.Label76.TabIndex = 250
        Me.Label76.Text = "9"
        '
        'txtVsLHP9
        '
        Me.txtVsLHP9.Location = New System.Drawing.Point(50, 218)
        Me.txtVsLHP9.Name = "txtVsLHP9"
        Me.txtVsLHP9.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP9.TabIndex = 251
        '
        'txtVsIF9L
        '
        Me.txtVsIF9L.Location = New System.Drawing.Point(100, 218)
        Me.txtVsIF9L.Name = "txtVsIF9L"
        Me.txtVsIF9L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF9L.TabIndex = 252
        '
        'txtVsOF9L
        '
        Me.txtVsOF9L.Location = New System.Drawing.Point(150, 218)
        Me.txtVsOF9L.Name = "txtVsOF9L"
        Me.txtVsOF9L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF9L.TabIndex = 253
        '
        'txtVsRHP9
        '
        Me.txtVsRHP9.Location = New System.Drawing.Point(200, 218)
        Me.txtVsRHP9.Name = "txtVsRHP9"
        Me.txtVsRHP9.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP9.TabIndex = 254
        '
        'txtVsIF9R
        '
        Me.txtVsIF9R.Location = New System.Drawing.Point(250, 218)
        Me.txtVsIF9R.Name = "txtVsIF9R"
        Me.txtVsIF9R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF9R.TabIndex = 255
        '
        'txtVsOF9R
        '
        Me.txtVsOF9R.Location = New System.Drawing.Point(300, 218)
        Me.txtVsOF9R.Name = "txtVsOF9R"
        Me.txtVsOF9R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF9R.TabIndex = 256
        '
        'txtBunt9
        '
        Me.txtBunt9.Location = New System.Drawing.Point(350, 218)
        Me.txtBunt9.Name = "txtBunt9"
        Me.txtBunt9.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt9.TabIndex = 257
        '
        'txtHR9
        '
        Me.txtHR9.Location = New System.Drawing.Point(400, 218)
        Me.txtHR9.Name = "txtHR9"
        Me.txtHR9.Size = New System.Drawing.Size(46, 20)
        Me.txtHR9.TabIndex = 258
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(6, 245)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(40, 13)
        Me.Label77.TabIndex = 259
        Me.Label77.Text = "10"
        '
        'txtVsLHP10
        '
        Me.txtVsLHP10.Location = New System.Drawing.Point(50, 242)
        Me.txtVsLHP10.Name = "txtVsLHP10"
        Me.txtVsLHP10.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP10.TabIndex = 260
        '
        'txtVsIF10L
        '
        Me.txtVsIF10L.Location = New System.Drawing.Point(100, 242)
        Me.txtVsIF10L.Name = "txtVsIF10L"
        Me.txtVsIF10L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF10L.TabIndex = 261
        '
        'txtVsOF10L
        '
        Me.txtVsOF10L.Location = New System.Drawing.Point(150, 242)
        Me.txtVsOF10L.Name = "txtVsOF10L"
        Me.txtVsOF10L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF10L.TabIndex = 262
        '
        'txtVsRHP10
        '
        Me.txtVsRHP10.Location = New System.Drawing.Point(200, 242)
        Me.txtVsRHP10.Name = "txtVsRHP10"
        Me.txtVsRHP10.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP10.TabIndex = 263
        '
        'txtVsIF10R
        '
        Me.txtVsIF10R.Location = New System.Drawing.Point(250, 242)
        Me.txtVsIF10R.Name = "txtVsIF10R"
        Me.txtVsIF10R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF10R.TabIndex = 264
        '
        'txtVsOF10R
        '
        Me.txtVsOF10R.Location = New System.Drawing.Point(300, 242)
        Me.txtVsOF10R.Name = "txtVsOF10R"
        Me.txtVsOF10R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF10R.TabIndex = 265
        '
        'txtBunt10
        '
        Me.txtBunt10.Location = New System.Drawing.Point(350, 242)
        Me.txtBunt10.Name = "txtBunt10"
        Me.txtBunt10.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt10.TabIndex = 266
        '
        'txtHR10
        '
        Me.txtHR10.Location = New System.Drawing.Point(400, 242)
        Me.txtHR10.Name = "txtHR10"
        Me.txtHR10.Size = New System.Drawing.Size(46, 20)
        Me.txtHR10.TabIndex = 267
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(6, 269)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(40, 13)
        Me.Label78.TabIndex = 268
        Me.Label78.Text = "11"
        '
        'txtVsLHP11
        '
        Me.txtVsLHP11.Location = New System.Drawing.Point(50, 266)
        Me.txtVsLHP11.Name = "txtVsLHP11"
        Me.txtVsLHP11.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP11.TabIndex = 269
        '
        'txtVsIF11L
        '
        Me.txtVsIF11L.Location = New System.Drawing.Point(100, 266)
        Me.txtVsIF11L.Name = "txtVsIF11L"
        Me.txtVsIF11L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF11L.TabIndex = 270
        '
        'txtVsOF11L
        '
        Me.txtVsOF11L.Location = New System.Drawing.Point(150, 266)
        Me.txtVsOF11L.Name = "txtVsOF11L"
        Me.txtVsOF11L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF11L.TabIndex = 271
        '
        'txtVsRHP11
        '
        Me.txtVsRHP11.Location = New System.Drawing.Point(200, 266)
        Me.txtVsRHP11.Name = "txtVsRHP11"
        Me.txtVsRHP11.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP11.TabIndex = 272
        '
        'txtVsIF11R
        '
        Me.txtVsIF11R.Location = New System.Drawing.Point(250, 266)
        Me.txtVsIF11R.Name = "txtVsIF11R"
        Me.txtVsIF11R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF11R.TabIndex = 273
        '
        'txtVsOF11R
        '
        Me.txtVsOF11R.Location = New System.Drawing.Point(300, 266)
        Me.txtVsOF11R.Name = "txtVsOF11R"
        Me.txtVsOF11R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF11R.TabIndex = 274
        '
        'txtBunt11
        '
        Me.txtBunt11.Location = New System.Drawing.Point(350, 266)
        Me.txtBunt11.Name = "txtBunt11"
        Me.txtBunt11.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt11.TabIndex = 275
        '
        'txtHR11
        '
        Me.txtHR11.Location = New System.Drawing.Point(400, 266)
        Me.txtHR11.Name = "txtHR11"
        Me.txtHR11.Size = New System.Drawing.Size(46, 20)
        Me.txtHR11.TabIndex = 276
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(6, 293)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(40, 13)
        Me.Label79.TabIndex = 277
        Me.Label79.Text = "12"
        '
        'txtVsLHP12
        '
        Me.txtVsLHP12.Location = New System.Drawing.Point(50, 290)
        Me.txtVsLHP12.Name = "txtVsLHP12"
        Me.txtVsLHP12.Size = New System.Drawing.Size(46, 20)
        Me.txtVsLHP12.TabIndex = 278
        '
        'txtVsIF12L
        '
        Me.txtVsIF12L.Location = New System.Drawing.Point(100, 290)
        Me.txtVsIF12L.Name = "txtVsIF12L"
        Me.txtVsIF12L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF12L.TabIndex = 279
        '
        'txtVsOF12L
        '
        Me.txtVsOF12L.Location = New System.Drawing.Point(150, 290)
        Me.txtVsOF12L.Name = "txtVsOF12L"
        Me.txtVsOF12L.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF12L.TabIndex = 280
        '
        'txtVsRHP12
        '
        Me.txtVsRHP12.Location = New System.Drawing.Point(200, 290)
        Me.txtVsRHP12.Name = "txtVsRHP12"
        Me.txtVsRHP12.Size = New System.Drawing.Size(46, 20)
        Me.txtVsRHP12.TabIndex = 281
        '
        'txtVsIF12R
        '
        Me.txtVsIF12R.Location = New System.Drawing.Point(250, 290)
        Me.txtVsIF12R.Name = "txtVsIF12R"
        Me.txtVsIF12R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsIF12R.TabIndex = 282
        '
        'txtVsOF12R
        '
        Me.txtVsOF12R.Location = New System.Drawing.Point(300, 290)
        Me.txtVsOF12R.Name = "txtVsOF12R"
        Me.txtVsOF12R.Size = New System.Drawing.Size(46, 20)
        Me.txtVsOF12R.TabIndex = 283
        '
        'txtBunt12
        '
        Me.txtBunt12.Location = New System.Drawing.Point(350, 290)
        Me.txtBunt12.Name = "txtBunt12"
        Me.txtBunt12.Size = New System.Drawing.Size(46, 20)
        Me.txtBunt12.TabIndex = 284
        '
        'txtHR12
        '
        Me.txtHR12.Location = New System.Drawing.Point(400, 290)
        Me.txtHR12.Name = "txtHR12"
        Me.txtHR12.Size = New System.Drawing.Size(46, 20)
        Me.txtHR12.TabIndex = 285
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(504, 9)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(46, 13)
        Me.Label80.TabIndex = 286
        Me.Label80.Text = "PwrL"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(554, 9)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(46, 13)
        Me.Label81.TabIndex = 287
        Me.Label81.Text = "PwrR"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(460, 29)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(40, 13)
        Me.Label82.TabIndex = 288
        Me.Label82.Text = "2"
        '
        'txtPwrL2
        '
        Me.txtPwrL2.Location = New System.Drawing.Point(504, 26)
        Me.txtPwrL2.Name = "txtPwrL2"
        Me.txtPwrL2.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL2.TabIndex = 289
        '
        'txtPwrR2
        '
        Me.txtPwrR2.Location = New System.Drawing.Point(554, 26)
        Me.txtPwrR2.Name = "txtPwrR2"
        Me.txtPwrR2.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR2.TabIndex = 290
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(460, 53)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(40, 13)
        Me.Label83.TabIndex = 291
        Me.Label83.Text = "3"
        '
        'txtPwrL3
        '
        Me.txtPwrL3.Location = New System.Drawing.Point(504, 50)
        Me.txtPwrL3.Name = "txtPwrL3"
        Me.txtPwrL3.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL3.TabIndex = 292
        '
        'txtPwrR3
        '
        Me.txtPwrR3.Location = New System.Drawing.Point(554, 50)
        Me.txtPwrR3.Name = "txtPwrR3"
        Me.txtPwrR3.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR3.TabIndex = 293
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(460, 77)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 13)
        Me.Label84.TabIndex = 294
        Me.Label84.Text = "4"
        '
        'txtPwrL4
        '
        Me.txtPwrL4.Location = New System.Drawing.Point(504, 74)
        Me.txtPwrL4.Name = "txtPwrL4"
        Me.txtPwrL4.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL4.TabIndex = 295
        '
        'txtPwrR4
        '
        Me.txtPwrR4.Location = New System.Drawing.Point(554, 74)
        Me.txtPwrR4.Name = "txtPwrR4"
        Me.txtPwrR4.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR4.TabIndex = 296
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(460, 101)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(40, 13)
        Me.Label85.TabIndex = 297
        Me.Label85.Text = "5"
        '
        'txtPwrL5
        '
        Me.txtPwrL5.Location = New System.Drawing.Point(504, 98)
        Me.txtPwrL5.Name = "txtPwrL5"
        Me.txtPwrL5.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL5.TabIndex = 298
        '
        'txtPwrR5
        '
        Me.txtPwrR5.Location = New System.Drawing.Point(554, 98)
        Me.txtPwrR5.Name = "txtPwrR5"
        Me.txtPwrR5.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR5.TabIndex = 299
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(460, 125)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(40, 13)
        Me.Label86.TabIndex = 300
        Me.Label86.Text = "6"
        '
        'txtPwrL6
        '
        Me.txtPwrL6.Location = New System.Drawing.Point(504, 122)
        Me.txtPwrL6.Name = "txtPwrL6"
        Me.txtPwrL6.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL6.TabIndex = 301
        '
        'txtPwrR6
        '
        Me.txtPwrR6.Location = New System.Drawing.Point(554, 122)
        Me.txtPwrR6.Name = "txtPwrR6"
        Me.txtPwrR6.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR6.TabIndex = 302
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(460, 149)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(40, 13)
        Me.Label87.TabIndex = 303
        Me.Label87.Text = "7"
        '
        'txtPwrL7
        '
        Me.txtPwrL7.Location = New System.Drawing.Point(504, 146)
        Me.txtPwrL7.Name = "txtPwrL7"
        Me.txtPwrL7.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL7.TabIndex = 304
        '
        'txtPwrR7
        '
        Me.txtPwrR7.Location = New System.Drawing.Point(554, 146)
        Me.txtPwrR7.Name = "txtPwrR7"
        Me.txtPwrR7.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR7.TabIndex = 305
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(460, 173)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 13)
        Me.Label88.TabIndex = 306
        Me.Label88.Text = "8"
        '
        'txtPwrL8
        '
        Me.txtPwrL8.Location = New System.Drawing.Point(504, 170)
        Me.txtPwrL8.Name = "txtPwrL8"
        Me.txtPwrL8.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL8.TabIndex = 307
        '
        'txtPwrR8
        '
        Me.txtPwrR8.Location = New System.Drawing.Point(554, 170)
        Me.txtPwrR8.Name = "txtPwrR8"
        Me.txtPwrR8.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR8.TabIndex = 308
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(460, 197)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(40, 13)
        Me.Label89.TabIndex = 309
        Me.Label89.Text = "9"
        '
        'txtPwrL9
        '
        Me.txtPwrL9.Location = New System.Drawing.Point(504, 194)
        Me.txtPwrL9.Name = "txtPwrL9"
        Me.txtPwrL9.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL9.TabIndex = 310
        '
        'txtPwrR9
        '
        Me.txtPwrR9.Location = New System.Drawing.Point(554, 194)
        Me.txtPwrR9.Name = "txtPwrR9"
        Me.txtPwrR9.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR9.TabIndex = 311
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(460, 221)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(40, 13)
        Me.Label90.TabIndex = 312
        Me.Label90.Text = "10"
        '
        'txtPwrL10
        '
        Me.txtPwrL10.Location = New System.Drawing.Point(504, 218)
        Me.txtPwrL10.Name = "txtPwrL10"
        Me.txtPwrL10.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL10.TabIndex = 313
        '
        'txtPwrR10
        '
        Me.txtPwrR10.Location = New System.Drawing.Point(554, 218)
        Me.txtPwrR10.Name = "txtPwrR10"
        Me.txtPwrR10.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR10.TabIndex = 314
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(460, 245)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 13)
        Me.Label91.TabIndex = 315
        Me.Label91.Text = "11"
        '
        'txtPwrL11
        '
        Me.txtPwrL11.Location = New System.Drawing.Point(504, 242)
        Me.txtPwrL11.Name = "txtPwrL11"
        Me.txtPwrL11.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL11.TabIndex = 316
        '
        'txtPwrR11
        '
        Me.txtPwrR11.Location = New System.Drawing.Point(554, 242)
        Me.txtPwrR11.Name = "txtPwrR11"
        Me.txtPwrR11.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR11.TabIndex = 317
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(460, 269)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(40, 13)
        Me.Label92.TabIndex = 318
        Me.Label92.Text = "12"
        '
        'txtPwrL12
        '
        Me.txtPwrL12.Location = New System.Drawing.Point(504, 266)
        Me.txtPwrL12.Name = "txtPwrL12"
        Me.txtPwrL12.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrL12.TabIndex = 319
        '
        'txtPwrR12
        '
        Me.txtPwrR12.Location = New System.Drawing.Point(554, 266)
        Me.txtPwrR12.Name = "txtPwrR12"
        Me.txtPwrR12.Size = New System.Drawing.Size(46, 20)
        Me.txtPwrR12.TabIndex = 320
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(50, 327)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(46, 13)
        Me.Label93.TabIndex = 321
        Me.Label93.Text = "CntBat"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(6, 347)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(40, 13)
        Me.Label94.TabIndex = 322
        Me.Label94.Text = "00"
        '
        'txtCntBat00
        '
        Me.txtCntBat00.Location = New System.Drawing.Point(50, 344)
        Me.txtCntBat00.Name = "txtCntBat00"
        Me.txtCntBat00.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat00.TabIndex = 323
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(6, 371)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(40, 13)
        Me.Label95.TabIndex = 324
        Me.Label95.Text = "01"
        '
        'txtCntBat01
        '
        Me.txtCntBat01.Location = New System.Drawing.Point(50, 368)
        Me.txtCntBat01.Name = "txtCntBat01"
        Me.txtCntBat01.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat01.TabIndex = 325
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(6, 395)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(40, 13)
        Me.Label96.TabIndex = 326
        Me.Label96.Text = "02"
        '
        'txtCntBat02
        '
        Me.txtCntBat02.Location = New System.Drawing.Point(50, 392)
        Me.txtCntBat02.Name = "txtCntBat02"
        Me.txtCntBat02.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat02.TabIndex = 327
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(6, 419)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(40, 13)
        Me.Label97.TabIndex = 328
        Me.Label97.Text = "10"
        '
        'txtCntBat10
        '
        Me.txtCntBat10.Location = New System.Drawing.Point(50, 416)
        Me.txtCntBat10.Name = "txtCntBat10"
        Me.txtCntBat10.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat10.TabIndex = 329
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(6, 443)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(40, 13)
        Me.Label98.TabIndex = 330
        Me.Label98.Text = "11"
        '
        'txtCntBat11
        '
        Me.txtCntBat11.Location = New System.Drawing.Point(50, 440)
        Me.txtCntBat11.Name = "txtCntBat11"
        Me.txtCntBat11.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat11.TabIndex = 331
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(6, 467)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(40, 13)
        Me.Label99.TabIndex = 332
        Me.Label99.Text = "12"
        '
        'txtCntBat12
        '
        Me.txtCntBat12.Location = New System.Drawing.Point(50, 464)
        Me.txtCntBat12.Name = "txtCntBat12"
        Me.txtCntBat12.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat12.TabIndex = 333
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(6, 491)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(40, 13)
        Me.Label100.TabIndex = 334
        Me.Label100.Text = "20"
        '
        'txtCntBat20
        '
        Me.txtCntBat20.Location = New System.Drawing.Point(50, 488)
        Me.txtCntBat20.Name = "txtCntBat20"
        Me.txtCntBat20.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat20.TabIndex = 335
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(6, 515)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(40, 13)
        Me.Label101.TabIndex = 336
        Me.Label101.Text = "21"
        '
        'txtCntBat21
        '
        Me.txtCntBat21.Location = New System.Drawing.Point(50, 512)
        Me.txtCntBat21.Name = "txtCntBat21"
        Me.txtCntBat21.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat21.TabIndex = 337
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(6, 539)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(40, 13)
        Me.Label102.TabIndex = 338
        Me.Label102.Text = "22"
        '
        'txtCntBat22
        '
        Me.txtCntBat22.Location = New System.Drawing.Point(50, 536)
        Me.txtCntBat22.Name = "txtCntBat22"
        Me.txtCntBat22.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat22.TabIndex = 339
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(6, 563)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(40, 13)
        Me.Label103.TabIndex = 340
        Me.Label103.Text = "30"
        '
        'txtCntBat30
        '
        Me.txtCntBat30.Location = New System.Drawing.Point(50, 560)
        Me.txtCntBat30.Name = "txtCntBat30"
        Me.txtCntBat30.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat30.TabIndex = 341
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(6, 587)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(40, 13)
        Me.Label104.TabIndex = 342
        Me.Label104.Text = "31"
        '
        'txtCntBat31
        '
        Me.txtCntBat31.Location = New System.Drawing.Point(50, 584)
        Me.txtCntBat31.Name = "txtCntBat31"
        Me.txtCntBat31.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat31.TabIndex = 343
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(6, 611)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(40, 13)
        Me.Label105.TabIndex = 344
        Me.Label105.Text = "32"
        '
        'txtCntBat32
        '
        Me.txtCntBat32.Location = New System.Drawing.Point(50, 608)
        Me.txtCntBat32.Name = "txtCntBat32"
        Me.txtCntBat32.Size = New System.Drawing.Size(46, 20)
        Me.txtCntBat32.TabIndex = 345
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(6, 645)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(118, 13)
        Me.Label106.TabIndex = 346
        Me.Label106.Text = "CntBatPit"
        '
        'txtCntBatPit
        '
        Me.txtCntBatPit.Location = New System.Drawing.Point(126, 642)
        Me.txtCntBatPit.Name = "txtCntBatPit"
        Me.txtCntBatPit.Size = New System.Drawing.Size(80, 20)
        Me.txtCntBatPit.TabIndex = 347
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(216, 645)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(118, 13)
        Me.Label107.TabIndex = 348
        Me.Label107.Text = "PowerGradeR"
        '
        'txtPowerGradeR
        '
        Me.txtPowerGradeR.Location = New System.Drawing.Point(336, 642)
        Me.txtPowerGradeR.Name = "txtPowerGradeR"
        Me.txtPowerGradeR.Size = New System.Drawing.Size(80, 20)
        Me.txtPowerGradeR.TabIndex = 349
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(426, 645)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(118, 13)
        Me.Label108.TabIndex = 350
        Me.Label108.Text = "GFRatioBatL"
        '
        'txtGFRatioBatL
        '
        Me.txtGFRatioBatL.Location = New System.Drawing.Point(546, 642)
        Me.txtGFRatioBatL.Name = "txtGFRatioBatL"
        Me.txtGFRatioBatL.Size = New System.Drawing.Size(80, 20)
        Me.txtGFRatioBatL.TabIndex = 351
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(6, 671)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(118, 13)
        Me.Label109.TabIndex = 352
        Me.Label109.Text = "PullLeftPctL"
        '
        'txtPullLeftPctL
        '
        Me.txtPullLeftPctL.Location = New System.Drawing.Point(126, 668)
        Me.txtPullLeftPctL.Name = "txtPullLeftPctL"
        Me.txtPullLeftPctL.Size = New System.Drawing.Size(80, 20)
        Me.txtPullLeftPctL.TabIndex = 353
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(216, 671)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(118, 13)
        Me.Label110.TabIndex = 354
        Me.Label110.Text = "GFRatioBatR"
        '
        'txtGFRatioBatR
        '
        Me.txtGFRatioBatR.Location = New System.Drawing.Point(336, 668)
        Me.txtGFRatioBatR.Name = "txtGFRatioBatR"
        Me.txtGFRatioBatR.Size = New System.Drawing.Size(80, 20)
        Me.txtGFRatioBatR.TabIndex = 355
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(426, 671)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(118, 13)
        Me.Label111.TabIndex = 356
        Me.Label111.Text = "PullLeftPctR"
        '
        'txtPullLeftPctR
        '
        Me.txtPullLeftPctR.Location = New System.Drawing.Point(546, 668)
        Me.txtPullLeftPctR.Name = "txtPullLeftPctR"
        Me.txtPullLeftPctR.Size = New System.Drawing.Size(80, 20)
        Me.txtPullLeftPctR.TabIndex = 357
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(6, 697)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(118, 13)
        Me.Label112.TabIndex = 358
        Me.Label112.Text = "PowerGradeL"
        '
        'txtPowerGradeL
        '
        Me.txtPowerGradeL.Location = New System.Drawing.Point(126, 694)
        Me.txtPowerGradeL.Name = "txtPowerGradeL"
        Me.txtPowerGradeL.Size = New System.Drawing.Size(80, 20)
        Me.txtPowerGradeL.TabIndex = 359
    End Sub

End Class
