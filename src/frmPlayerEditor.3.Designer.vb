Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart3()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtVsLFastGrade)
        Me.TabPage1.Controls.Add(Me.txtVsLBrkGrade)
        Me.TabPage1.Controls.Add(Me.txtVsRFastGrade)
        Me.TabPage1.Controls.Add(Me.txtVsRBrkGrade)
        Me.TabPage1.Controls.Add(Me.txtPosPGrade)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtVsLFast2)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk2)
        Me.TabPage1.Controls.Add(Me.txtVsRFast2)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk2)
        Me.TabPage1.Controls.Add(Me.txtPosP2)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtVsLFast3)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk3)
        Me.TabPage1.Controls.Add(Me.txtVsRFast3)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk3)
        Me.TabPage1.Controls.Add(Me.txtPosP3)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtVsLFast4)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk4)
        Me.TabPage1.Controls.Add(Me.txtVsRFast4)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk4)
        Me.TabPage1.Controls.Add(Me.txtPosP4)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtVsLFast5)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk5)
        Me.TabPage1.Controls.Add(Me.txtVsRFast5)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk5)
        Me.TabPage1.Controls.Add(Me.txtPosP5)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txtVsLFast6)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk6)
        Me.TabPage1.Controls.Add(Me.txtVsRFast6)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk6)
        Me.TabPage1.Controls.Add(Me.txtPosP6)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtVsLFast7)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk7)
        Me.TabPage1.Controls.Add(Me.txtVsRFast7)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk7)
        Me.TabPage1.Controls.Add(Me.txtPosP7)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtVsLFast8)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk8)
        Me.TabPage1.Controls.Add(Me.txtVsRFast8)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk8)
        Me.TabPage1.Controls.Add(Me.txtPosP8)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtVsLFast9)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk9)
        Me.TabPage1.Controls.Add(Me.txtVsRFast9)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk9)
        Me.TabPage1.Controls.Add(Me.txtPosP9)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtVsLFast10)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk10)
        Me.TabPage1.Controls.Add(Me.txtVsRFast10)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk10)
        Me.TabPage1.Controls.Add(Me.txtPosP10)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.txtVsLFast11)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk11)
        Me.TabPage1.Controls.Add(Me.txtVsRFast11)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk11)
        Me.TabPage1.Controls.Add(Me.txtPosP11)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtVsLFast12)
        Me.TabPage1.Controls.Add(Me.txtVsLBrk12)
        Me.TabPage1.Controls.Add(Me.txtVsRFast12)
        Me.TabPage1.Controls.Add(Me.txtVsRBrk12)
        Me.TabPage1.Controls.Add(Me.txtPosP12)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.txtMatchPwrL)
        Me.TabPage1.Controls.Add(Me.txtMatchPwrR)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.txtMatchPL)
        Me.TabPage1.Controls.Add(Me.txtMatchPR)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.txtMatchCL)
        Me.TabPage1.Controls.Add(Me.txtMatchCR)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.txtMatch1BL)
        Me.TabPage1.Controls.Add(Me.txtMatch1BR)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.txtMatch2BL)
        Me.TabPage1.Controls.Add(Me.txtMatch2BR)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.txtMatch3BL)
        Me.TabPage1.Controls.Add(Me.txtMatch3BR)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.txtMatchSSL)
        Me.TabPage1.Controls.Add(Me.txtMatchSSR)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.txtMatchLFL)
        Me.TabPage1.Controls.Add(Me.txtMatchLFR)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.txtMatchCFL)
        Me.TabPage1.Controls.Add(Me.txtMatchCFR)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.txtMatchRFL)
        Me.TabPage1.Controls.Add(Me.txtMatchRFR)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.txtMatchvsPL)
        Me.TabPage1.Controls.Add(Me.txtMatchvsPR)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.txtMatchPrkL)
        Me.TabPage1.Controls.Add(Me.txtMatchPrkR)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.txtCnt00)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.txtCnt01)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.txtCnt02)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.txtCnt10)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.txtCnt11)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.txtCnt12)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.txtCnt20)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.txtCnt21)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.txtCnt22)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.txtCnt30)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.txtCnt31)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.txtCnt32)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.txtPrk100)
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.txtGFRatioL)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.txtPwr100)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.txtVsP100)
        Me.TabPage1.Controls.Add(Me.Label49)
        Me.TabPage1.Controls.Add(Me.txtRF100)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.txtCF100)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.txtLF100)
        Me.TabPage1.Controls.Add(Me.Label52)
        Me.TabPage1.Controls.Add(Me.txtSS100)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.txt3B100)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.txt2B100)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.txt1B100)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.txtC100)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.txtP100)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.txtCntBat)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.txtGFRatioR)
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(680, 560)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Pitcher Card"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(50, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "VsLFast"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(103, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "VsLBrk"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(156, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "VsRFast"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(209, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "VsRBrk"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(262, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "PosP"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Gr"
        '
        'txtVsLFastGrade
        '
        Me.txtVsLFastGrade.Location = New System.Drawing.Point(50, 26)
        Me.txtVsLFastGrade.Name = "txtVsLFastGrade"
        Me.txtVsLFastGrade.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFastGrade.TabIndex = 6
        '
        'txtVsLBrkGrade
        '
        Me.txtVsLBrkGrade.Location = New System.Drawing.Point(103, 26)
        Me.txtVsLBrkGrade.Name = "txtVsLBrkGrade"
        Me.txtVsLBrkGrade.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrkGrade.TabIndex = 7
        '
        'txtVsRFastGrade
        '
        Me.txtVsRFastGrade.Location = New System.Drawing.Point(156, 26)
        Me.txtVsRFastGrade.Name = "txtVsRFastGrade"
        Me.txtVsRFastGrade.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFastGrade.TabIndex = 8
        '
        'txtVsRBrkGrade
        '
        Me.txtVsRBrkGrade.Location = New System.Drawing.Point(209, 26)
        Me.txtVsRBrkGrade.Name = "txtVsRBrkGrade"
        Me.txtVsRBrkGrade.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrkGrade.TabIndex = 9
        '
        'txtPosPGrade
        '
        Me.txtPosPGrade.Location = New System.Drawing.Point(262, 26)
        Me.txtPosPGrade.Name = "txtPosPGrade"
        Me.txtPosPGrade.Size = New System.Drawing.Size(49, 20)
        Me.txtPosPGrade.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "2"
        '
        'txtVsLFast2
        '
        Me.txtVsLFast2.Location = New System.Drawing.Point(50, 50)
        Me.txtVsLFast2.Name = "txtVsLFast2"
        Me.txtVsLFast2.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast2.TabIndex = 12
        '
        'txtVsLBrk2
        '
        Me.txtVsLBrk2.Location = New System.Drawing.Point(103, 50)
        Me.txtVsLBrk2.Name = "txtVsLBrk2"
        Me.txtVsLBrk2.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk2.TabIndex = 13
        '
        'txtVsRFast2
        '
        Me.txtVsRFast2.Location = New System.Drawing.Point(156, 50)
        Me.txtVsRFast2.Name = "txtVsRFast2"
        Me.txtVsRFast2.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast2.TabIndex = 14
        '
        'txtVsRBrk2
        '
        Me.txtVsRBrk2.Location = New System.Drawing.Point(209, 50)
        Me.txtVsRBrk2.Name = "txtVsRBrk2"
        Me.txtVsRBrk2.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk2.TabIndex = 15
        '
        'txtPosP2
        '
        Me.txtPosP2.Location = New System.Drawing.Point(262, 50)
        Me.txtPosP2.Name = "txtPosP2"
        Me.txtPosP2.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP2.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "3"
        '
        'txtVsLFast3
        '
        Me.txtVsLFast3.Location = New System.Drawing.Point(50, 74)
        Me.txtVsLFast3.Name = "txtVsLFast3"
        Me.txtVsLFast3.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast3.TabIndex = 18
        '
        'txtVsLBrk3
        '
        Me.txtVsLBrk3.Location = New System.Drawing.Point(103, 74)
        Me.txtVsLBrk3.Name = "txtVsLBrk3"
        Me.txtVsLBrk3.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk3.TabIndex = 19
        '
        'txtVsRFast3
        '
        Me.txtVsRFast3.Location = New System.Drawing.Point(156, 74)
        Me.txtVsRFast3.Name = "txtVsRFast3"
        Me.txtVsRFast3.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast3.TabIndex = 20
        '
        'txtVsRBrk3
        '
        Me.txtVsRBrk3.Location = New System.Drawing.Point(209, 74)
        Me.txtVsRBrk3.Name = "txtVsRBrk3"
        Me.txtVsRBrk3.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk3.TabIndex = 21
        '
        'txtPosP3
        '
        Me.txtPosP3.Location = New System.Drawing.Point(262, 74)
        Me.txtPosP3.Name = "txtPosP3"
        Me.txtPosP3.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP3.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "4"
        '
        'txtVsLFast4
        '
        Me.txtVsLFast4.Location = New System.Drawing.Point(50, 98)
        Me.txtVsLFast4.Name = "txtVsLFast4"
        Me.txtVsLFast4.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast4.TabIndex = 24
        '
        'txtVsLBrk4
        '
        Me.txtVsLBrk4.Location = New System.Drawing.Point(103, 98)
        Me.txtVsLBrk4.Name = "txtVsLBrk4"
        Me.txtVsLBrk4.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk4.TabIndex = 25
        '
        'txtVsRFast4
        '
        Me.txtVsRFast4.Location = New System.Drawing.Point(156, 98)
        Me.txtVsRFast4.Name = "txtVsRFast4"
        Me.txtVsRFast4.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast4.TabIndex = 26
        '
        'txtVsRBrk4
        '
        Me.txtVsRBrk4.Location = New System.Drawing.Point(209, 98)
        Me.txtVsRBrk4.Name = "txtVsRBrk4"
        Me.txtVsRBrk4.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk4.TabIndex = 27
        '
        'txtPosP4
        '
        Me.txtPosP4.Location = New System.Drawing.Point(262, 98)
        Me.txtPosP4.Name = "txtPosP4"
        Me.txtPosP4.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP4.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 125)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "5"
        '
        'txtVsLFast5
        '
        Me.txtVsLFast5.Location = New System.Drawing.Point(50, 122)
        Me.txtVsLFast5.Name = "txtVsLFast5"
        Me.txtVsLFast5.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast5.TabIndex = 30
        '
        'txtVsLBrk5
        '
        Me.txtVsLBrk5.Location = New System.Drawing.Point(103, 122)
        Me.txtVsLBrk5.Name = "txtVsLBrk5"
        Me.txtVsLBrk5.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk5.TabIndex = 31
        '
        'txtVsRFast5
        '
        Me.txtVsRFast5.Location = New System.Drawing.Point(156, 122)
        Me.txtVsRFast5.Name = "txtVsRFast5"
        Me.txtVsRFast5.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast5.TabIndex = 32
        '
        'txtVsRBrk5
        '
        Me.txtVsRBrk5.Location = New System.Drawing.Point(209, 122)
        Me.txtVsRBrk5.Name = "txtVsRBrk5"
        Me.txtVsRBrk5.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk5.TabIndex = 33
        '
        'txtPosP5
        '
        Me.txtPosP5.Location = New System.Drawing.Point(262, 122)
        Me.txtPosP5.Name = "txtPosP5"
        Me.txtPosP5.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP5.TabIndex = 34
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "6"
        '
        'txtVsLFast6
        '
        Me.txtVsLFast6.Location = New System.Drawing.Point(50, 146)
        Me.txtVsLFast6.Name = "txtVsLFast6"
        Me.txtVsLFast6.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast6.TabIndex = 36
        '
        'txtVsLBrk6
        '
        Me.txtVsLBrk6.Location = New System.Drawing.Point(103, 146)
        Me.txtVsLBrk6.Name = "txtVsLBrk6"
        Me.txtVsLBrk6.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk6.TabIndex = 37
        '
        'txtVsRFast6
        '
        Me.txtVsRFast6.Location = New System.Drawing.Point(156, 146)
        Me.txtVsRFast6.Name = "txtVsRFast6"
        Me.txtVsRFast6.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast6.TabIndex = 38
        '
        'txtVsRBrk6
        '
        Me.txtVsRBrk6.Location = New System.Drawing.Point(209, 146)
        Me.txtVsRBrk6.Name = "txtVsRBrk6"
        Me.txtVsRBrk6.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk6.TabIndex = 39
        '
        'txtPosP6
        '
        Me.txtPosP6.Location = New System.Drawing.Point(262, 146)
        Me.txtPosP6.Name = "txtPosP6"
        Me.txtPosP6.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP6.TabIndex = 40
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "7"
        '
        'txtVsLFast7
        '
        Me.txtVsLFast7.Location = New System.Drawing.Point(50, 170)
        Me.txtVsLFast7.Name = "txtVsLFast7"
        Me.txtVsLFast7.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast7.TabIndex = 42
        '
        'txtVsLBrk7
        '
        Me.txtVsLBrk7.Location = New System.Drawing.Point(103, 170)
        Me.txtVsLBrk7.Name = "txtVsLBrk7"
        Me.txtVsLBrk7.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk7.TabIndex = 43
        '
        'txtVsRFast7
        '
        Me.txtVsRFast7.Location = New System.Drawing.Point(156, 170)
        Me.txtVsRFast7.Name = "txtVsRFast7"
        Me.txtVsRFast7.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast7.TabIndex = 44
        '
        'txtVsRBrk7
        '
        Me.txtVsRBrk7.Location = New System.Drawing.Point(209, 170)
        Me.txtVsRBrk7.Name = "txtVsRBrk7"
        Me.txtVsRBrk7.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk7.TabIndex = 45
        '
        'txtPosP7
        '
        Me.txtPosP7.Location = New System.Drawing.Point(262, 170)
        Me.txtPosP7.Name = "txtPosP7"
        Me.txtPosP7.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP7.TabIndex = 46
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "8"
        '
        'txtVsLFast8
        '
        Me.txtVsLFast8.Location = New System.Drawing.Point(50, 194)
        Me.txtVsLFast8.Name = "txtVsLFast8"
        Me.txtVsLFast8.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast8.TabIndex = 48
        '
        'txtVsLBrk8
        '
        Me.txtVsLBrk8.Location = New System.Drawing.Point(103, 194)
        Me.txtVsLBrk8.Name = "txtVsLBrk8"
        Me.txtVsLBrk8.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk8.TabIndex = 49
        '
        'txtVsRFast8
        '
        Me.txtVsRFast8.Location = New System.Drawing.Point(156, 194)
        Me.txtVsRFast8.Name = "txtVsRFast8"
        Me.txtVsRFast8.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast8.TabIndex = 50
        '
        'txtVsRBrk8
        '
        Me.txtVsRBrk8.Location = New System.Drawing.Point(209, 194)
        Me.txtVsRBrk8.Name = "txtVsRBrk8"
        Me.txtVsRBrk8.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk8.TabIndex = 51
        '
        'txtPosP8
        '
        Me.txtPosP8.Location = New System.Drawing.Point(262, 194)
        Me.txtPosP8.Name = "txtPosP8"
        Me.txtPosP8.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP8.TabIndex = 52
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 221)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 13)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "9"
        '
        'txtVsLFast9
        '
        Me.txtVsLFast9.Location = New System.Drawing.Point(50, 218)
        Me.txtVsLFast9.Name = "txtVsLFast9"
        Me.txtVsLFast9.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast9.TabIndex = 54
        '
        'txtVsLBrk9
        '
        Me.txtVsLBrk9.Location = New System.Drawing.Point(103, 218)
        Me.txtVsLBrk9.Name = "txtVsLBrk9"
        Me.txtVsLBrk9.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk9.TabIndex = 55
        '
        'txtVsRFast9
        '
        Me.txtVsRFast9.Location = New System.Drawing.Point(156, 218)
        Me.txtVsRFast9.Name = "txtVsRFast9"
        Me.txtVsRFast9.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast9.TabIndex = 56
        '
        'txtVsRBrk9
        '
        Me.txtVsRBrk9.Location = New System.Drawing.Point(209, 218)
        Me.txtVsRBrk9.Name = "txtVsRBrk9"
        Me.txtVsRBrk9.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk9.TabIndex = 57
        '
        'txtPosP9
        '
        Me.txtPosP9.Location = New System.Drawing.Point(262, 218)
        Me.txtPosP9.Name = "txtPosP9"
        Me.txtPosP9.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP9.TabIndex = 58
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 245)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 59
        Me.Label15.Text = "10"
        '
        'txtVsLFast10
        '
        Me.txtVsLFast10.Location = New System.Drawing.Point(50, 242)
        Me.txtVsLFast10.Name = "txtVsLFast10"
        Me.txtVsLFast10.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast10.TabIndex = 60
        '
        'txtVsLBrk10
        '
        Me.txtVsLBrk10.Location = New System.Drawing.Point(103, 242)
        Me.txtVsLBrk10.Name = "txtVsLBrk10"
        Me.txtVsLBrk10.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk10.TabIndex = 61
        '
        'txtVsRFast10
        '
        Me.txtVsRFast10.Location = New System.Drawing.Point(156, 242)
        Me.txtVsRFast10.Name = "txtVsRFast10"
        Me.txtVsRFast10.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast10.TabIndex = 62
        '
        'txtVsRBrk10
        '
        Me.txtVsRBrk10.Location = New System.Drawing.Point(209, 242)
        Me.txtVsRBrk10.Name = "txtVsRBrk10"
        Me.txtVsRBrk10.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk10.TabIndex = 63
        '
        'txtPosP10
        '
        Me.txtPosP10.Location = New System.Drawing.Point(262, 242)
        Me.txtPosP10.Name = "txtPosP10"
        Me.txtPosP10.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP10.TabIndex = 64
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 269)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 65
        Me.Label16.Text = "11"
        '
        'txtVsLFast11
        '
        Me.txtVsLFast11.Location = New System.Drawing.Point(50, 266)
        Me.txtVsLFast11.Name = "txtVsLFast11"
        Me.txtVsLFast11.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast11.TabIndex = 66
        '
        'txtVsLBrk11
        '
        Me.txtVsLBrk11.Location = New System.Drawing.Point(103, 266)
        Me.txtVsLBrk11.Name = "txtVsLBrk11"
        Me.txtVsLBrk11.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk11.TabIndex = 67
        '
        'txtVsRFast11
        '
        Me.txtVsRFast11.Location = New System.Drawing.Point(156, 266)
        Me.txtVsRFast11.Name = "txtVsRFast11"
        Me.txtVsRFast11.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast11.TabIndex = 68
        '
        'txtVsRBrk11
        '
        Me.txtVsRBrk11.Location = New System.Drawing.Point(209, 266)
        Me.txtVsRBrk11.Name = "txtVsRBrk11"
        Me.txtVsRBrk11.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk11.TabIndex = 69
        '
        'txtPosP11
        '
        Me.txtPosP11.Location = New System.Drawing.Point(262, 266)
        Me.txtPosP11.Name = "txtPosP11"
        Me.txtPosP11.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP11.TabIndex = 70
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 293)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "12"
        '
        'txtVsLFast12
        '
        Me.txtVsLFast12.Location = New System.Drawing.Point(50, 290)
        Me.txtVsLFast12.Name = "txtVsLFast12"
        Me.txtVsLFast12.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLFast12.TabIndex = 72
        '
        'txtVsLBrk12
        '
        Me.txtVsLBrk12.Location = New System.Drawing.Point(103, 290)
        Me.txtVsLBrk12.Name = "txtVsLBrk12"
        Me.txtVsLBrk12.Size = New System.Drawing.Size(49, 20)
        Me.txtVsLBrk12.TabIndex = 73
        '
        'txtVsRFast12
        '
        Me.txtVsRFast12.Location = New System.Drawing.Point(156, 290)
        Me.txtVsRFast12.Name = "txtVsRFast12"
        Me.txtVsRFast12.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRFast12.TabIndex = 74
        '
        'txtVsRBrk12
        '
        Me.txtVsRBrk12.Location = New System.Drawing.Point(209, 290)
        Me.txtVsRBrk12.Name = "txtVsRBrk12"
        Me.txtVsRBrk12.Size = New System.Drawing.Size(49, 20)
        Me.txtVsRBrk12.TabIndex = 75
        '
        'txtPosP12
        '
        Me.txtPosP12.Location = New System.Drawing.Point(262, 290)
        Me.txtPosP12.Name = "txtPosP12"
        Me.txtPosP12.Size = New System.Drawing.Size(49, 20)
        Me.txtPosP12.TabIndex = 76
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(369, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 77
        Me.Label18.Text = "MatchL"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(419, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(46, 13)
        Me.Label19.TabIndex = 78
        Me.Label19.Text = "MatchR"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(325, 29)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 79
        Me.Label20.Text = "Pwr"
        '
        'txtMatchPwrL
        '
        Me.txtMatchPwrL.Location = New System.Drawing.Point(369, 26)
        Me.txtMatchPwrL.Name = "txtMatchPwrL"
        Me.txtMatchPwrL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchPwrL.TabIndex = 80
        '
        'txtMatchPwrR
        '
        Me.txtMatchPwrR.Location = New System.Drawing.Point(419, 26)
        Me.txtMatchPwrR.Name = "txtMatchPwrR"
        Me.txtMatchPwrR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchPwrR.TabIndex = 81
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(325, 53)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 82
        Me.Label21.Text = "P"
        '
        'txtMatchPL
        '
        Me.txtMatchPL.Location = New System.Drawing.Point(369, 50)
        Me.txtMatchPL.Name = "txtMatchPL"
        Me.txtMatchPL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchPL.TabIndex = 83
        '
        'txtMatchPR
        '
        Me.txtMatchPR.Location = New System.Drawing.Point(419, 50)
        Me.txtMatchPR.Name = "txtMatchPR"
        Me.txtMatchPR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchPR.TabIndex = 84
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(325, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 85
        Me.Label22.Text = "C"
        '
        'txtMatchCL
        '
        Me.txtMatchCL.Location = New System.Drawing.Point(369, 74)
        Me.txtMatchCL.Name = "txtMatchCL"
        Me.txtMatchCL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchCL.TabIndex = 86
        '
        'txtMatchCR
        '
        Me.txtMatchCR.Location = New System.Drawing.Point(419, 74)
        Me.txtMatchCR.Name = "txtMatchCR"
        Me.txtMatchCR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchCR.TabIndex = 87
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(325, 101)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 13)
        Me.Label23.TabIndex = 88
        Me.Label23.Text = "1B"
        '
        'txtMatch1BL
        '
        Me.txtMatch1BL.Location = New System.Drawing.Point(369, 98)
        Me.txtMatch1BL.Name = "txtMatch1BL"
        Me.txtMatch1BL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatch1BL.TabIndex = 89
        '
        'txtMatch1BR
        '
        Me.txtMatch1BR.Location = New System.Drawing.Point(419, 98)
        Me.txtMatch1BR.Name = "txtMatch1BR"
        Me.txtMatch1BR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatch1BR.TabIndex = 90
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(325, 125)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 13)
        Me.Label24.TabIndex = 91
        Me.Label24.Text = "2B"
        '
        'txtMatch2BL
        '
        Me.txtMatch2BL.Location = New System.Drawing.Point(369, 122)
        Me.txtMatch2BL.Name = "txtMatch2BL"
        Me.txtMatch2BL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatch2BL.TabIndex = 92
        '
        'txtMatch2BR
        '
        Me.txtMatch2BR.Location = New System.Drawing.Point(419, 122)
        Me.txtMatch2BR.Name = "txtMatch2BR"
        Me.txtMatch2BR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatch2BR.TabIndex = 93
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(325, 149)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 13)
        Me.Label25.TabIndex = 94
        Me.Label25.Text = "3B"
        '
        'txtMatch3BL
        '
        Me.txtMatch3BL.Location = New System.Drawing.Point(369, 146)
        Me.txtMatch3BL.Name = "txtMatch3BL"
        Me.txtMatch3BL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatch3BL.TabIndex = 95
        '
        'txtMatch3BR
        '
        Me.txtMatch3BR.Location = New System.Drawing.Point(419, 146)
        Me.txtMatch3BR.Name = "txtMatch3BR"
        Me.txtMatch3BR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatch3BR.TabIndex = 96
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(325, 173)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 97
        Me.Label26.Text = "SS"
        '
        'txtMatchSSL
        '
        Me.txtMatchSSL.Location = New System.Drawing.Point(369, 170)
        Me.txtMatchSSL.Name = "txtMatchSSL"
        Me.txtMatchSSL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchSSL.TabIndex = 98
        '
        'txtMatchSSR
        '
        Me.txtMatchSSR.Location = New System.Drawing.Point(419, 170)
        Me.txtMatchSSR.Name = "txtMatchSSR"
        Me.txtMatchSSR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchSSR.TabIndex = 99
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(325, 197)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 13)
        Me.Label27.TabIndex = 100
        Me.Label27.Text = "LF"
        '
        'txtMatchLFL
        '
        Me.txtMatchLFL.Location = New System.Drawing.Point(369, 194)
        Me.txtMatchLFL.Name = "txtMatchLFL"
        Me.txtMatchLFL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchLFL.TabIndex = 101
        '
        'txtMatchLFR
        '
        Me.txtMatchLFR.Location = New System.Drawing.Point(419, 194)
        Me.txtMatchLFR.Name = "txtMatchLFR"
        Me.txtMatchLFR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchLFR.TabIndex = 102
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(325, 221)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 13)
        Me.Label28.TabIndex = 103
        Me.Label28.Text = "CF"
        '
        'txtMatchCFL
        '
        Me.txtMatchCFL.Location = New System.Drawing.Point(369, 218)
        Me.txtMatchCFL.Name = "txtMatchCFL"
        Me.txtMatchCFL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchCFL.TabIndex = 104
        '
        'txtMatchCFR
        '
        Me.txtMatchCFR.Location = New System.Drawing.Point(419, 218)
        Me.txtMatchCFR.Name = "txtMatchCFR"
        Me.txtMatchCFR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchCFR.TabIndex = 105
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(325, 245)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 106
        Me.Label29.Text = "RF"
        '
        'txtMatchRFL
        '
        Me.txtMatchRFL.Location = New System.Drawing.Point(369, 242)
        Me.txtMatchRFL.Name = "txtMatchRFL"
        Me.txtMatchRFL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchRFL.TabIndex = 107
        '
        'txtMatchRFR
        '
        Me.txtMatchRFR.Location = New System.Drawing.Point(419, 242)
        Me.txtMatchRFR.Name = "txtMatchRFR"
        Me.txtMatchRFR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchRFR.TabIndex = 108
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(325, 269)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(40, 13)
        Me.Label30.TabIndex = 109
        Me.Label30.Text = "vsP"
        '
        'txtMatchvsPL
        '
        Me.txtMatchvsPL.Location = New System.Drawing.Point(369, 266)
        Me.txtMatchvsPL.Name = "txtMatchvsPL"
        Me.txtMatchvsPL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchvsPL.TabIndex = 110
        '
        'txtMatchvsPR
        '
        Me.txtMatchvsPR.Location = New System.Drawing.Point(419, 266)
        Me.txtMatchvsPR.Name = "txtMatchvsPR"
        Me.txtMatchvsPR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchvsPR.TabIndex = 111
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(325, 293)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(40, 13)
        Me.Label31.TabIndex = 112
        Me.Label31.Text = "Prk"
        '
        'txtMatchPrkL
        '
        Me.txtMatchPrkL.Location = New System.Drawing.Point(369, 290)
        Me.txtMatchPrkL.Name = "txtMatchPrkL"
        Me.txtMatchPrkL.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchPrkL.TabIndex = 113
        '
        'txtMatchPrkR
        '
        Me.txtMatchPrkR.Location = New System.Drawing.Point(419, 290)
        Me.txtMatchPrkR.Name = "txtMatchPrkR"
        Me.txtMatchPrkR.Size = New System.Drawing.Size(46, 20)
        Me.txtMatchPrkR.TabIndex = 114
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(523, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 13)
        Me.Label32.TabIndex = 115
        Me.Label32.Text = "Cnt"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(479, 29)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 13)
        Me.Label33.TabIndex = 116
        Me.Label33.Text = "00"
        '
        'txtCnt00
        '
        Me.txtCnt00.Location = New System.Drawing.Point(523, 26)
        Me.txtCnt00.Name = "txtCnt00"
        Me.txtCnt00.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt00.TabIndex = 117
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(479, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 118
        Me.Label34.Text = "01"
        '
        'txtCnt01
        '
        Me.txtCnt01.Location = New System.Drawing.Point(523, 50)
        Me.txtCnt01.Name = "txtCnt01"
        Me.txtCnt01.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt01.TabIndex = 119
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(479, 77)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 13)
        Me.Label35.TabIndex = 120
        Me.Label35.Text = "02"
        '
        'txtCnt02
        '
        Me.txtCnt02.Location = New System.Drawing.Point(523, 74)
        Me.txtCnt02.Name = "txtCnt02"
        Me.txtCnt02.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt02.TabIndex = 121
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(479, 101)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(40, 13)
        Me.Label36.TabIndex = 122
        Me.Label36.Text = "10"
        '
        'txtCnt10
        '
        Me.txtCnt10.Location = New System.Drawing.Point(523, 98)
        Me.txtCnt10.Name = "txtCnt10"
        Me.txtCnt10.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt10.TabIndex = 123
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(479, 125)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 13)
        Me.Label37.TabIndex = 124
        Me.Label37.Text = "11"
        '
        'txtCnt11
        '
        Me.txtCnt11.Location = New System.Drawing.Point(523, 122)
        Me.txtCnt11.Name = "txtCnt11"
        Me.txtCnt11.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt11.TabIndex = 125
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(479, 149)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(40, 13)
        Me.Label38.TabIndex = 126
        Me.Label38.Text = "12"
        '
        'txtCnt12
        '
        Me.txtCnt12.Location = New System.Drawing.Point(523, 146)
        Me.txtCnt12.Name = "txtCnt12"
        Me.txtCnt12.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt12.TabIndex = 127
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(479, 173)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(40, 13)
        Me.Label39.TabIndex = 128
        Me.Label39.Text = "20"
        '
        'txtCnt20
        '
        Me.txtCnt20.Location = New System.Drawing.Point(523, 170)
        Me.txtCnt20.Name = "txtCnt20"
        Me.txtCnt20.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt20.TabIndex = 129
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(479, 197)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(40, 13)
        Me.Label40.TabIndex = 130
        Me.Label40.Text = "21"
        '
        'txtCnt21
        '
        Me.txtCnt21.Location = New System.Drawing.Point(523, 194)
        Me.txtCnt21.Name = "txtCnt21"
        Me.txtCnt21.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt21.TabIndex = 131
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(479, 221)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 13)
        Me.Label41.TabIndex = 132
        Me.Label41.Text = "22"
        '
        'txtCnt22
        '
        Me.txtCnt22.Location = New System.Drawing.Point(523, 218)
        Me.txtCnt22.Name = "txtCnt22"
        Me.txtCnt22.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt22.TabIndex = 133
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(479, 245)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 13)
        Me.Label42.TabIndex = 134
        Me.Label42.Text = "30"
        '
        'txtCnt30
        '
        Me.txtCnt30.Location = New System.Drawing.Point(523, 242)
        Me.txtCnt30.Name = "txtCnt30"
        Me.txtCnt30.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt30.TabIndex = 135
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(479, 269)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(40, 13)
        Me.Label43.TabIndex = 136
        Me.Label43.Text = "31"
        '
        'txtCnt31
        '
        Me.txtCnt31.Location = New System.Drawing.Point(523, 266)
        Me.txtCnt31.Name = "txtCnt31"
        Me.txtCnt31.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt31.TabIndex = 137
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(479, 293)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 13)
        Me.Label44.TabIndex = 138
        Me.Label44.Text = "32"
        '
        'txtCnt32
        '
        Me.txtCnt32.Location = New System.Drawing.Point(523, 290)
        Me.txtCnt32.Name = "txtCnt32"
        Me.txtCnt32.Size = New System.Drawing.Size(46, 20)
        Me.txtCnt32.TabIndex = 139
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 327)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(118, 13)
        Me.Label45.TabIndex = 140
        Me.Label45.Text = "Prk100"
        '
        'txtPrk100
        '
        Me.txtPrk100.Location = New System.Drawing.Point(126, 324)
        Me.txtPrk100.Name = "txtPrk100"
        Me.txtPrk100.Size = New System.Drawing.Size(80, 20)
        Me.txtPrk100.TabIndex = 141
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(216, 327)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(118, 13)
        Me.Label46.TabIndex = 142
        Me.Label46.Text = "GFRatioL"
        '
        'txtGFRatioL
        '
        Me.txtGFRatioL.Location = New System.Drawing.Point(336, 324)
        Me.txtGFRatioL.Name = "txtGFRatioL"
        Me.txtGFRatioL.Size = New System.Drawing.Size(80, 20)
        Me.txtGFRatioL.TabIndex = 143
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(426, 327)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(118, 13)
        Me.Label47.TabIndex = 144
        Me.Label47.Text = "Pwr100"
        '
        'txtPwr100
        '
        Me.txtPwr100.Location = New System.Drawing.Point(546, 324)
        Me.txtPwr100.Name = "txtPwr100"
        Me.txtPwr100.Size = New System.Drawing.Size(80, 20)
        Me.txtPwr100.TabIndex = 145
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(6, 353)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(118, 13)
        Me.Label48.TabIndex = 146
        Me.Label48.Text = "VsP100"
        '
        'txtVsP100
        '
        Me.txtVsP100.Location = New System.Drawing.Point(126, 350)
        Me.txtVsP100.Name = "txtVsP100"
        Me.txtVsP100.Size = New System.Drawing.Size(80, 20)
        Me.txtVsP100.TabIndex = 147
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(216, 353)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(118, 13)
        Me.Label49.TabIndex = 148
        Me.Label49.Text = "RF100"
        '
        'txtRF100
        '
        Me.txtRF100.Location = New System.Drawing.Point(336, 350)
        Me.txtRF100.Name = "txtRF100"
        Me.txtRF100.Size = New System.Drawing.Size(80, 20)
        Me.txtRF100.TabIndex = 149
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(426, 353)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(118, 13)
        Me.Label50.TabIndex = 150
        Me.Label50.Text = "CF100"
        '
        'txtCF100
        '
        Me.txtCF100.Location = New System.Drawing.Point(546, 350)
        Me.txtCF100.Name = "txtCF100"
        Me.txtCF100.Size = New System.Drawing.Size(80, 20)
        Me.txtCF100.TabIndex = 151
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(6, 379)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(118, 13)
        Me.Label51.TabIndex = 152
        Me.Label51.Text = "LF100"
        '
        'txtLF100
        '
        Me.txtLF100.Location = New System.Drawing.Point(126, 376)
        Me.txtLF100.Name = "txtLF100"
        Me.txtLF100.Size = New System.Drawing.Size(80, 20)
        Me.txtLF100.TabIndex = 153
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(216, 379)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(118, 13)
        Me.Label52.TabIndex = 154
        Me.Label52.Text = "SS100"
        '
        'txtSS100
        '
        Me.txtSS100.Location = New System.Drawing.Point(336, 376)
        Me.txtSS100.Name = "txtSS100"
        Me.txtSS100.Size = New System.Drawing.Size(80, 20)
        Me.txtSS100.TabIndex = 155
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(426, 379)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(118, 13)
        Me.Label53.TabIndex = 156
        Me.Label53.Text = "3B100"
        '
        'txt3B100
        '
        Me.txt3B100.Location = New System.Drawing.Point(546, 376)
        Me.txt3B100.Name = "txt3B100"
        Me.txt3B100.Size = New System.Drawing.Size(80, 20)
        Me.txt3B100.TabIndex = 157
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(6, 405)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(118, 13)
        Me.Label54.TabIndex = 158
        Me.Label54.Text = "2B100"
        '
        'txt2B100
        '
        Me.txt2B100.Location = New System.Drawing.Point(126, 402)
        Me.txt2B100.Name = "txt2B100"
        Me.txt2B100.Size = New System.Drawing.Size(80, 20)
        Me.txt2B100.TabIndex = 159
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(216, 405)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(118, 13)
        Me.Label55.TabIndex = 160
        Me.Label55.Text = "1B100"
        '
        'txt1B100
        '
        Me.txt1B100.Location = New System.Drawing.Point(336, 402)
        Me.txt1B100.Name = "txt1B100"
        Me.txt1B100.Size = New System.Drawing.Size(80, 20)
        Me.txt1B100.TabIndex = 161
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(426, 405)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(118, 13)
        Me.Label56.TabIndex = 162
        Me.Label56.Text = "C100"
        '
        'txtC100
        '
        Me.txtC100.Location = New System.Drawing.Point(546, 402)
        Me.txtC100.Name = "txtC100"
        Me.txtC100.Size = New System.Drawing.Size(80, 20)
        Me.txtC100.TabIndex = 163
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(6, 431)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(118, 13)
        Me.Label57.TabIndex = 164
        Me.Label57.Text = "P100"
        '
        'txtP100
        '
        Me.txtP100.Location = New System.Drawing.Point(126, 428)
        Me.txtP100.Name = "txtP100"
        Me.txtP100.Size = New System.Drawing.Size(80, 20)
        Me.txtP100.TabIndex = 165
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(216, 431)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(118, 13)
        Me.Label58.TabIndex = 166
        Me.Label58.Text = "CntBat"
        '
        'txtCntBat
        '
        Me.txtCntBat.Location = New System.Drawing.Point(336, 428)
        Me.txtCntBat.Name = "txtCntBat"
        Me.txtCntBat.Size = New System.Drawing.Size(80, 20)
        Me.txtCntBat.TabIndex = 167
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(426, 431)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(118, 13)
        Me.Label59.TabIndex = 168
        Me.Label59.Text = "GFRatioR"
        '
        'txtGFRatioR
        '
        Me.txtGFRatioR.Location = New System.Drawing.Point(546, 428)
        Me.txtGFRatioR.Name = "txtGFRatioR"
        Me.txtGFRatioR.Size = New System.Drawing.Size(80, 20)
        Me.txtGFRatioR.TabIndex = 169
    End Sub

End Class
