Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart6()
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label187)
        Me.TabPage5.Controls.Add(Me.Label188)
        Me.TabPage5.Controls.Add(Me.Label189)
        Me.TabPage5.Controls.Add(Me.Label190)
        Me.TabPage5.Controls.Add(Me.Label191)
        Me.TabPage5.Controls.Add(Me.Label192)
        Me.TabPage5.Controls.Add(Me.Label193)
        Me.TabPage5.Controls.Add(Me.Label194)
        Me.TabPage5.Controls.Add(Me.Label195)
        Me.TabPage5.Controls.Add(Me.txtPosCGrade)
        Me.TabPage5.Controls.Add(Me.txtPos1BGrade)
        Me.TabPage5.Controls.Add(Me.txtPos2BGrade)
        Me.TabPage5.Controls.Add(Me.txtPos3BGrade)
        Me.TabPage5.Controls.Add(Me.txtPosSSGrade)
        Me.TabPage5.Controls.Add(Me.txtPosLFGrade)
        Me.TabPage5.Controls.Add(Me.txtPosCFGrade)
        Me.TabPage5.Controls.Add(Me.txtPosRFGrade)
        Me.TabPage5.Controls.Add(Me.Label196)
        Me.TabPage5.Controls.Add(Me.txtPosC2)
        Me.TabPage5.Controls.Add(Me.txtPos1B2)
        Me.TabPage5.Controls.Add(Me.txtPos2B2)
        Me.TabPage5.Controls.Add(Me.txtPos3B2)
        Me.TabPage5.Controls.Add(Me.txtPosSS2)
        Me.TabPage5.Controls.Add(Me.txtPosLF2)
        Me.TabPage5.Controls.Add(Me.txtPosCF2)
        Me.TabPage5.Controls.Add(Me.txtPosRF2)
        Me.TabPage5.Controls.Add(Me.Label197)
        Me.TabPage5.Controls.Add(Me.txtPosC3)
        Me.TabPage5.Controls.Add(Me.txtPos1B3)
        Me.TabPage5.Controls.Add(Me.txtPos2B3)
        Me.TabPage5.Controls.Add(Me.txtPos3B3)
        Me.TabPage5.Controls.Add(Me.txtPosSS3)
        Me.TabPage5.Controls.Add(Me.txtPosLF3)
        Me.TabPage5.Controls.Add(Me.txtPosCF3)
        Me.TabPage5.Controls.Add(Me.txtPosRF3)
        Me.TabPage5.Controls.Add(Me.Label198)
        Me.TabPage5.Controls.Add(Me.txtPosC4)
        Me.TabPage5.Controls.Add(Me.txtPos1B4)
        Me.TabPage5.Controls.Add(Me.txtPos2B4)
        Me.TabPage5.Controls.Add(Me.txtPos3B4)
        Me.TabPage5.Controls.Add(Me.txtPosSS4)
        Me.TabPage5.Controls.Add(Me.txtPosLF4)
        Me.TabPage5.Controls.Add(Me.txtPosCF4)
        Me.TabPage5.Controls.Add(Me.txtPosRF4)
        Me.TabPage5.Controls.Add(Me.Label199)
        Me.TabPage5.Controls.Add(Me.txtPosC5)
        Me.TabPage5.Controls.Add(Me.txtPos1B5)
        Me.TabPage5.Controls.Add(Me.txtPos2B5)
        Me.TabPage5.Controls.Add(Me.txtPos3B5)
        Me.TabPage5.Controls.Add(Me.txtPosSS5)
        Me.TabPage5.Controls.Add(Me.txtPosLF5)
        Me.TabPage5.Controls.Add(Me.txtPosCF5)
        Me.TabPage5.Controls.Add(Me.txtPosRF5)
        Me.TabPage5.Controls.Add(Me.Label200)
        Me.TabPage5.Controls.Add(Me.txtPosC6)
        Me.TabPage5.Controls.Add(Me.txtPos1B6)
        Me.TabPage5.Controls.Add(Me.txtPos2B6)
        Me.TabPage5.Controls.Add(Me.txtPos3B6)
        Me.TabPage5.Controls.Add(Me.txtPosSS6)
        Me.TabPage5.Controls.Add(Me.txtPosLF6)
        Me.TabPage5.Controls.Add(Me.txtPosCF6)
        Me.TabPage5.Controls.Add(Me.txtPosRF6)
        Me.TabPage5.Controls.Add(Me.Label201)
        Me.TabPage5.Controls.Add(Me.txtPosC7)
        Me.TabPage5.Controls.Add(Me.txtPos1B7)
        Me.TabPage5.Controls.Add(Me.txtPos2B7)
        Me.TabPage5.Controls.Add(Me.txtPos3B7)
        Me.TabPage5.Controls.Add(Me.txtPosSS7)
        Me.TabPage5.Controls.Add(Me.txtPosLF7)
        Me.TabPage5.Controls.Add(Me.txtPosCF7)
        Me.TabPage5.Controls.Add(Me.txtPosRF7)
        Me.TabPage5.Controls.Add(Me.Label202)
        Me.TabPage5.Controls.Add(Me.txtPosC8)
        Me.TabPage5.Controls.Add(Me.txtPos1B8)
        Me.TabPage5.Controls.Add(Me.txtPos2B8)
        Me.TabPage5.Controls.Add(Me.txtPos3B8)
        Me.TabPage5.Controls.Add(Me.txtPosSS8)
        Me.TabPage5.Controls.Add(Me.txtPosLF8)
        Me.TabPage5.Controls.Add(Me.txtPosCF8)
        Me.TabPage5.Controls.Add(Me.txtPosRF8)
        Me.TabPage5.Controls.Add(Me.Label203)
        Me.TabPage5.Controls.Add(Me.txtPosC9)
        Me.TabPage5.Controls.Add(Me.txtPos1B9)
        Me.TabPage5.Controls.Add(Me.txtPos2B9)
        Me.TabPage5.Controls.Add(Me.txtPos3B9)
        Me.TabPage5.Controls.Add(Me.txtPosSS9)
        Me.TabPage5.Controls.Add(Me.txtPosLF9)
        Me.TabPage5.Controls.Add(Me.txtPosCF9)
        Me.TabPage5.Controls.Add(Me.txtPosRF9)
        Me.TabPage5.Controls.Add(Me.Label204)
        Me.TabPage5.Controls.Add(Me.txtPosC10)
        Me.TabPage5.Controls.Add(Me.txtPos1B10)
        Me.TabPage5.Controls.Add(Me.txtPos2B10)
        Me.TabPage5.Controls.Add(Me.txtPos3B10)
        Me.TabPage5.Controls.Add(Me.txtPosSS10)
        Me.TabPage5.Controls.Add(Me.txtPosLF10)
        Me.TabPage5.Controls.Add(Me.txtPosCF10)
        Me.TabPage5.Controls.Add(Me.txtPosRF10)
        Me.TabPage5.Controls.Add(Me.Label205)
        Me.TabPage5.Controls.Add(Me.txtPosC11)
        Me.TabPage5.Controls.Add(Me.txtPos1B11)
        Me.TabPage5.Controls.Add(Me.txtPos2B11)
        Me.TabPage5.Controls.Add(Me.txtPos3B11)
        Me.TabPage5.Controls.Add(Me.txtPosSS11)
        Me.TabPage5.Controls.Add(Me.txtPosLF11)
        Me.TabPage5.Controls.Add(Me.txtPosCF11)
        Me.TabPage5.Controls.Add(Me.txtPosRF11)
        Me.TabPage5.Controls.Add(Me.Label206)
        Me.TabPage5.Controls.Add(Me.txtPosC12)
        Me.TabPage5.Controls.Add(Me.txtPos1B12)
        Me.TabPage5.Controls.Add(Me.txtPos2B12)
        Me.TabPage5.Controls.Add(Me.txtPos3B12)
        Me.TabPage5.Controls.Add(Me.txtPosSS12)
        Me.TabPage5.Controls.Add(Me.txtPosLF12)
        Me.TabPage5.Controls.Add(Me.txtPosCF12)
        Me.TabPage5.Controls.Add(Me.txtPosRF12)
        Me.TabPage5.Controls.Add(Me.Label207)
        Me.TabPage5.Controls.Add(Me.Label208)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos1)
        Me.TabPage5.Controls.Add(Me.Label209)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos2)
        Me.TabPage5.Controls.Add(Me.Label210)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos3)
        Me.TabPage5.Controls.Add(Me.Label211)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos4)
        Me.TabPage5.Controls.Add(Me.Label212)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos5)
        Me.TabPage5.Controls.Add(Me.Label213)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos6)
        Me.TabPage5.Controls.Add(Me.Label214)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos7)
        Me.TabPage5.Controls.Add(Me.Label215)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos8)
        Me.TabPage5.Controls.Add(Me.Label216)
        Me.TabPage5.Controls.Add(Me.txtLgAvgPos9)
        Me.TabPage5.Controls.Add(Me.Label217)
        Me.TabPage5.Controls.Add(Me.cboCCall)
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(680, 560)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Fielding Cards"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(50, 9)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(46, 13)
        Me.Label187.TabIndex = 527
        Me.Label187.Text = "PosC"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(100, 9)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(46, 13)
        Me.Label188.TabIndex = 528
        Me.Label188.Text = "Pos1B"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(150, 9)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(46, 13)
        Me.Label189.TabIndex = 529
        Me.Label189.Text = "Pos2B"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(200, 9)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(46, 13)
        Me.Label190.TabIndex = 530
        Me.Label190.Text = "Pos3B"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(250, 9)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(46, 13)
        Me.Label191.TabIndex = 531
        Me.Label191.Text = "PosSS"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(300, 9)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(46, 13)
        Me.Label192.TabIndex = 532
        Me.Label192.Text = "PosLF"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(350, 9)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(46, 13)
        Me.Label193.TabIndex = 533
        Me.Label193.Text = "PosCF"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(400, 9)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(46, 13)
        Me.Label194.TabIndex = 534
        Me.Label194.Text = "PosRF"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(6, 29)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(40, 13)
        Me.Label195.TabIndex = 535
        Me.Label195.Text = "Gr"
        '
        'txtPosCGrade
        '
        Me.txtPosCGrade.Location = New System.Drawing.Point(50, 26)
        Me.txtPosCGrade.Name = "txtPosCGrade"
        Me.txtPosCGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCGrade.TabIndex = 536
        '
        'txtPos1BGrade
        '
        Me.txtPos1BGrade.Location = New System.Drawing.Point(100, 26)
        Me.txtPos1BGrade.Name = "txtPos1BGrade"
        Me.txtPos1BGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1BGrade.TabIndex = 537
        '
        'txtPos2BGrade
        '
        Me.txtPos2BGrade.Location = New System.Drawing.Point(150, 26)
        Me.txtPos2BGrade.Name = "txtPos2BGrade"
        Me.txtPos2BGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2BGrade.TabIndex = 538
        '
        'txtPos3BGrade
        '
        Me.txtPos3BGrade.Location = New System.Drawing.Point(200, 26)
        Me.txtPos3BGrade.Name = "txtPos3BGrade"
        Me.txtPos3BGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3BGrade.TabIndex = 539
        '
        'txtPosSSGrade
        '
        Me.txtPosSSGrade.Location = New System.Drawing.Point(250, 26)
        Me.txtPosSSGrade.Name = "txtPosSSGrade"
        Me.txtPosSSGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSSGrade.TabIndex = 540
        '
        'txtPosLFGrade
        '
        Me.txtPosLFGrade.Location = New System.Drawing.Point(300, 26)
        Me.txtPosLFGrade.Name = "txtPosLFGrade"
        Me.txtPosLFGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLFGrade.TabIndex = 541
        '
        'txtPosCFGrade
        '
        Me.txtPosCFGrade.Location = New System.Drawing.Point(350, 26)
        Me.txtPosCFGrade.Name = "txtPosCFGrade"
        Me.txtPosCFGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCFGrade.TabIndex = 542
        '
        'txtPosRFGrade
        '
        Me.txtPosRFGrade.Location = New System.Drawing.Point(400, 26)
        Me.txtPosRFGrade.Name = "txtPosRFGrade"
        Me.txtPosRFGrade.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRFGrade.TabIndex = 543
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(6, 53)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(40, 13)
        Me.Label196.TabIndex = 544
        Me.Label196.Text = "2"
        '
        'txtPosC2
        '
        Me.txtPosC2.Location = New System.Drawing.Point(50, 50)
        Me.txtPosC2.Name = "txtPosC2"
        Me.txtPosC2.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC2.TabIndex = 545
        '
        'txtPos1B2
        '
        Me.txtPos1B2.Location = New System.Drawing.Point(100, 50)
        Me.txtPos1B2.Name = "txtPos1B2"
        Me.txtPos1B2.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B2.TabIndex = 546
        '
        'txtPos2B2
        '
        Me.txtPos2B2.Location = New System.Drawing.Point(150, 50)
        Me.txtPos2B2.Name = "txtPos2B2"
        Me.txtPos2B2.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B2.TabIndex = 547
        '
        'txtPos3B2
        '
        Me.txtPos3B2.Location = New System.Drawing.Point(200, 50)
        Me.txtPos3B2.Name = "txtPos3B2"
        Me.txtPos3B2.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B2.TabIndex = 548
        '
        'txtPosSS2
        '
        Me.txtPosSS2.Location = New System.Drawing.Point(250, 50)
        Me.txtPosSS2.Name = "txtPosSS2"
        Me.txtPosSS2.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS2.TabIndex = 549
        '
        'txtPosLF2
        '
        Me.txtPosLF2.Location = New System.Drawing.Point(300, 50)
        Me.txtPosLF2.Name = "txtPosLF2"
        Me.txtPosLF2.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF2.TabIndex = 550
        '
        'txtPosCF2
        '
        Me.txtPosCF2.Location = New System.Drawing.Point(350, 50)
        Me.txtPosCF2.Name = "txtPosCF2"
        Me.txtPosCF2.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF2.TabIndex = 551
        '
        'txtPosRF2
        '
        Me.txtPosRF2.Location = New System.Drawing.Point(400, 50)
        Me.txtPosRF2.Name = "txtPosRF2"
        Me.txtPosRF2.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF2.TabIndex = 552
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(6, 77)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(40, 13)
        Me.Label197.TabIndex = 553
        Me.Label197.Text = "3"
        '
        'txtPosC3
        '
        Me.txtPosC3.Location = New System.Drawing.Point(50, 74)
        Me.txtPosC3.Name = "txtPosC3"
        Me.txtPosC3.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC3.TabIndex = 554
        '
        'txtPos1B3
        '
        Me.txtPos1B3.Location = New System.Drawing.Point(100, 74)
        Me.txtPos1B3.Name = "txtPos1B3"
        Me.txtPos1B3.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B3.TabIndex = 555
        '
        'txtPos2B3
        '
        Me.txtPos2B3.Location = New System.Drawing.Point(150, 74)
        Me.txtPos2B3.Name = "txtPos2B3"
        Me.txtPos2B3.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B3.TabIndex = 556
        '
        'txtPos3B3
        '
        Me.txtPos3B3.Location = New System.Drawing.Point(200, 74)
        Me.txtPos3B3.Name = "txtPos3B3"
        Me.txtPos3B3.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B3.TabIndex = 557
        '
        'txtPosSS3
        '
        Me.txtPosSS3.Location = New System.Drawing.Point(250, 74)
        Me.txtPosSS3.Name = "txtPosSS3"
        Me.txtPosSS3.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS3.TabIndex = 558
        '
        'txtPosLF3
        '
        Me.txtPosLF3.Location = New System.Drawing.Point(300, 74)
        Me.txtPosLF3.Name = "txtPosLF3"
        Me.txtPosLF3.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF3.TabIndex = 559
        '
        'txtPosCF3
        '
        Me.txtPosCF3.Location = New System.Drawing.Point(350, 74)
        Me.txtPosCF3.Name = "txtPosCF3"
        Me.txtPosCF3.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF3.TabIndex = 560
        '
        'txtPosRF3
        '
        Me.txtPosRF3.Location = New System.Drawing.Point(400, 74)
        Me.txtPosRF3.Name = "txtPosRF3"
        Me.txtPosRF3.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF3.TabIndex = 561
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(6, 101)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(40, 13)
        Me.Label198.TabIndex = 562
        Me.Label198.Text = "4"
        '
        'txtPosC4
        '
        Me.txtPosC4.Location = New System.Drawing.Point(50, 98)
        Me.txtPosC4.Name = "txtPosC4"
        Me.txtPosC4.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC4.TabIndex = 563
        '
        'txtPos1B4
        '
        Me.txtPos1B4.Location = New System.Drawing.Point(100, 98)
        Me.txtPos1B4.Name = "txtPos1B4"
        Me.txtPos1B4.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B4.TabIndex = 564
        '
        'txtPos2B4
        '
        Me.txtPos2B4.Location = New System.Drawing.Point(150, 98)
        Me.txtPos2B4.Name = "txtPos2B4"
        Me.txtPos2B4.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B4.TabIndex = 565
        '
        'txtPos3B4
        '
        Me.txtPos3B4.Location = New System.Drawing.Point(200, 98)
        Me.txtPos3B4.Name = "txtPos3B4"
        Me.txtPos3B4.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B4.TabIndex = 566
        '
        'txtPosSS4
        '
        Me.txtPosSS4.Location = New System.Drawing.Point(250, 98)
        Me.txtPosSS4.Name = "txtPosSS4"
        Me.txtPosSS4.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS4.TabIndex = 567
        '
        'txtPosLF4
        '
        Me.txtPosLF4.Location = New System.Drawing.Point(300, 98)
        Me.txtPosLF4.Name = "txtPosLF4"
        Me.txtPosLF4.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF4.TabIndex = 568
        '
        'txtPosCF4
        '
        Me.txtPosCF4.Location = New System.Drawing.Point(350, 98)
        Me.txtPosCF4.Name = "txtPosCF4"
        Me.txtPosCF4.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF4.TabIndex = 569
        '
        'txtPosRF4
        '
        Me.txtPosRF4.Location = New System.Drawing.Point(400, 98)
        Me.txtPosRF4.Name = "txtPosRF4"
        Me.txtPosRF4.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF4.TabIndex = 570
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(6, 125)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(40, 13)
        Me.Label199.TabIndex = 571
        Me.Label199.Text = "5"
        '
        'txtPosC5
        '
        Me.txtPosC5.Location = New System.Drawing.Point(50, 122)
        Me.txtPosC5.Name = "txtPosC5"
        Me.txtPosC5.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC5.TabIndex = 572
        '
        'txtPos1B5
        '
        Me.txtPos1B5.Location = New System.Drawing.Point(100, 122)
        Me.txtPos1B5.Name = "txtPos1B5"
        Me.txtPos1B5.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B5.TabIndex = 573
        '
        'txtPos2B5
        '
        Me.txtPos2B5.Location = New System.Drawing.Point(150, 122)
        Me.txtPos2B5.Name = "txtPos2B5"
        Me.txtPos2B5.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B5.TabIndex = 574
        '
        'txtPos3B5
        '
        Me.txtPos3B5.Location = New System.Drawing.Point(200, 122)
        Me.txtPos3B5.Name = "txtPos3B5"
        Me.txtPos3B5.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B5.TabIndex = 575
        '
        'txtPosSS5
        '
        Me.txtPosSS5.Location = New System.Drawing.Point(250, 122)
        Me.txtPosSS5.Name = "txtPosSS5"
        Me.txtPosSS5.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS5.TabIndex = 576
        '
        'txtPosLF5
        '
        Me.txtPosLF5.Location = New System.Drawing.Point(300, 122)
        Me.txtPosLF5.Name = "txtPosLF5"
        Me.txtPosLF5.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF5.TabIndex = 577
        '
        'txtPosCF5
        '
        Me.txtPosCF5.Location = New System.Drawing.Point(350, 122)
        Me.txtPosCF5.Name = "txtPosCF5"
        Me.txtPosCF5.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF5.TabIndex = 578
        '
        'txtPosRF5
        '
        Me.txtPosRF5.Location = New System.Drawing.Point(400, 122)
        Me.txtPosRF5.Name = "txtPosRF5"
        Me.txtPosRF5.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF5.TabIndex = 579
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(6, 149)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(40, 13)
        Me.Label200.TabIndex = 580
        Me.Label200.Text = "6"
        '
        'txtPosC6
        '
        Me.txtPosC6.Location = New System.Drawing.Point(50, 146)
        Me.txtPosC6.Name = "txtPosC6"
        Me.txtPosC6.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC6.TabIndex = 581
        '
        'txtPos1B6
        '
        Me.txtPos1B6.Location = New System.Drawing.Point(100, 146)
        Me.txtPos1B6.Name = "txtPos1B6"
        Me.txtPos1B6.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B6.TabIndex = 582
        '
        'txtPos2B6
        '
        Me.txtPos2B6.Location = New System.Drawing.Point(150, 146)
        Me.txtPos2B6.Name = "txtPos2B6"
        Me.txtPos2B6.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B6.TabIndex = 583
        '
        'txtPos3B6
        '
        Me.txtPos3B6.Location = New System.Drawing.Point(200, 146)
        Me.txtPos3B6.Name = "txtPos3B6"
        Me.txtPos3B6.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B6.TabIndex = 584
        '
        'txtPosSS6
        '
        Me.txtPosSS6.Location = New System.Drawing.Point(250, 146)
        Me.txtPosSS6.Name = "txtPosSS6"
        Me.txtPosSS6.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS6.TabIndex = 585
        '
        'txtPosLF6
        '
        Me.txtPosLF6.Location = New System.Drawing.Point(300, 146)
        Me.txtPosLF6.Name = "txtPosLF6"
        Me.txtPosLF6.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF6.TabIndex = 586
        '
        'txtPosCF6
        '
        Me.txtPosCF6.Location = New System.Drawing.Point(350, 146)
        Me.txtPosCF6.Name = "txtPosCF6"
        Me.txtPosCF6.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF6.TabIndex = 587
        '
        'txtPosRF6
        '
        Me.txtPosRF6.Location = New System.Drawing.Point(400, 146)
        Me.txtPosRF6.Name = "txtPosRF6"
        Me.txtPosRF6.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF6.TabIndex = 588
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(6, 173)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(40, 13)
        Me.Label201.TabIndex = 589
        Me.Label201.Text = "7"
        '
        'txtPosC7
        '
        Me.txtPosC7.Location = New System.Drawing.Point(50, 170)
        Me.txtPosC7.Name = "txtPosC7"
        Me.txtPosC7.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC7.TabIndex = 590
        '
        'txtPos1B7
        '
        Me.txtPos1B7.Location = New System.Drawing.Point(100, 170)
        Me.txtPos1B7.Name = "txtPos1B7"
        Me.txtPos1B7.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B7.TabIndex = 591
        '
        'txtPos2B7
        '
        Me.txtPos2B7.Location = New System.Drawing.Point(150, 170)
        Me.txtPos2B7.Name = "txtPos2B7"
        Me.txtPos2B7.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B7.TabIndex = 592
        '
        'txtPos3B7
        '
        Me.txtPos3B7.Location = New System.Drawing.Point(200, 170)
        Me.txtPos3B7.Name = "txtPos3B7"
        Me.txtPos3B7.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B7.TabIndex = 593
        '
        'txtPosSS7
        '
        Me.txtPosSS7.Location = New System.Drawing.Point(250, 170)
        Me.txtPosSS7.Name = "txtPosSS7"
        Me.txtPosSS7.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS7.TabIndex = 594
        '
        'txtPosLF7
        '
        Me.txtPosLF7.Location = New System.Drawing.Point(300, 170)
        Me.txtPosLF7.Name = "txtPosLF7"
        Me.txtPosLF7.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF7.TabIndex = 595
        '
        'txtPosCF7
        '
        Me.txtPosCF7.Location = New System.Drawing.Point(350, 170)
        Me.txtPosCF7.Name = "txtPosCF7"
        Me.txtPosCF7.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF7.TabIndex = 596
        '
        'txtPosRF7
        '
        Me.txtPosRF7.Location = New System.Drawing.Point(400, 170)
        Me.txtPosRF7.Name = "txtPosRF7"
        Me.txtPosRF7.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF7.TabIndex = 597
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(6, 197)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(40, 13)
        Me.Label202.TabIndex = 598
        Me.Label202.Text = "8"
        '
        'txtPosC8
        '
        Me.txtPosC8.Location = New System.Drawing.Point(50, 194)
        Me.txtPosC8.Name = "txtPosC8"
        Me.txtPosC8.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC8.TabIndex = 599
        '
        'txtPos1B8
        '
        Me.txtPos1B8.Location = New System.Drawing.Point(100, 194)
        Me.txtPos1B8.Name = "txtPos1B8"
        Me.txtPos1B8.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B8.TabIndex = 600
        '
        'txtPos2B8
        '
        Me.txtPos2B8.Location = New System.Drawing.Point(150, 194)
        Me.txtPos2B8.Name = "txtPos2B8"
        Me.txtPos2B8.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B8.TabIndex = 601
        '
        'txtPos3B8
        '
        Me.txtPos3B8.Location = New System.Drawing.Point(200, 194)
        Me.txtPos3B8.Name = "txtPos3B8"
        Me.txtPos3B8.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B8.TabIndex = 602
        '
        'txtPosSS8
        '
        Me.txtPosSS8.Location = New System.Drawing.Point(250, 194)
        Me.txtPosSS8.Name = "txtPosSS8"
        Me.txtPosSS8.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS8.TabIndex = 603
        '
        'txtPosLF8
        '
        Me.txtPosLF8.Location = New System.Drawing.Point(300, 194)
        Me.txtPosLF8.Name = "txtPosLF8"
        Me.txtPosLF8.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF8.TabIndex = 604
        '
        'txtPosCF8
        '
        Me.txtPosCF8.Location = New System.Drawing.Point(350, 194)
        Me.txtPosCF8.Name = "txtPosCF8"
        Me.txtPosCF8.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF8.TabIndex = 605
        '
        'txtPosRF8
        '
        Me.txtPosRF8.Location = New System.Drawing.Point(400, 194)
        Me.txtPosRF8.Name = "txtPosRF8"
        Me.txtPosRF8.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF8.TabIndex = 606
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(6, 221)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(40, 13)
        Me.Label203.TabIndex = 607
        Me.Label203.Text = "9"
        '
        'txtPosC9
        '
        Me.txtPosC9.Location = New System.Drawing.Point(50, 218)
        Me.txtPosC9.Name = "txtPosC9"
        Me.txtPosC9.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC9.TabIndex = 608
        '
        'txtPos1B9
        '
        Me.txtPos1B9.Location = New System.Drawing.Point(100, 218)
        Me.txtPos1B9.Name = "txtPos1B9"
        Me.txtPos1B9.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B9.TabIndex = 609
        '
        'txtPos2B9
        '
        Me.txtPos2B9.Location = New System.Drawing.Point(150, 218)
        Me.txtPos2B9.Name = "txtPos2B9"
        Me.txtPos2B9.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B9.TabIndex = 610
        '
        'txtPos3B9
        '
        Me.txtPos3B9.Location = New System.Drawing.Point(200, 218)
        Me.txtPos3B9.Name = "txtPos3B9"
        Me.txtPos3B9.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B9.TabIndex = 611
        '
        'txtPosSS9
        '
        Me.txtPosSS9.Location = New System.Drawing.Point(250, 218)
        Me.txtPosSS9.Name = "txtPosSS9"
        Me.txtPosSS9.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS9.TabIndex = 612
        '
        'txtPosLF9
        '
        Me.txtPosLF9.Location = New System.Drawing.Point(300, 218)
        Me.txtPosLF9.Name = "txtPosLF9"
        Me.txtPosLF9.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF9.TabIndex = 613
        '
        'txtPosCF9
        '
        Me.txtPosCF9.Location = New System.Drawing.Point(350, 218)
        Me.txtPosCF9.Name = "txtPosCF9"
        Me.txtPosCF9.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF9.TabIndex = 614
        '
        'txtPosRF9
        '
        Me.txtPosRF9.Location = New System.Drawing.Point(400, 218)
        Me.txtPosRF9.Name = "txtPosRF9"
        Me.txtPosRF9.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF9.TabIndex = 615
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(6, 245)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(40, 13)
        Me.Label204.TabIndex = 616
        Me.Label204.Text = "10"
        '
        'txtPosC10
        '
        Me.txtPosC10.Location = New System.Drawing.Point(50, 242)
        Me.txtPosC10.Name = "txtPosC10"
        Me.txtPosC10.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC10.TabIndex = 617
        '
        'txtPos1B10
        '
        Me.txtPos1B10.Location = New System.Drawing.Point(100, 242)
        Me.txtPos1B10.Name = "txtPos1B10"
        Me.txtPos1B10.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B10.TabIndex = 618
        '
        'txtPos2B10
        '
        Me.txtPos2B10.Location = New System.Drawing.Point(150, 242)
        Me.txtPos2B10.Name = "txtPos2B10"
        Me.txtPos2B10.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B10.TabIndex = 619
        '
        'txtPos3B10
        '
        Me.txtPos3B10.Location = New System.Drawing.Point(200, 242)
        Me.txtPos3B10.Name = "txtPos3B10"
        Me.txtPos3B10.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B10.TabIndex = 620
        '
        'txtPosSS10
        '
        Me.txtPosSS10.Location = New System.Drawing.Point(250, 242)
        Me.txtPosSS10.Name = "txtPosSS10"
        Me.txtPosSS10.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS10.TabIndex = 621
        '
        'txtPosLF10
        '
        Me.txtPosLF10.Location = New System.Drawing.Point(300, 242)
        Me.txtPosLF10.Name = "txtPosLF10"
        Me.txtPosLF10.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF10.TabIndex = 622
        '
        'txtPosCF10
        '
        Me.txtPosCF10.Location = New System.Drawing.Point(350, 242)
        Me.txtPosCF10.Name = "txtPosCF10"
        Me.txtPosCF10.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF10.TabIndex = 623
        '
        'txtPosRF10
        '
        Me.txtPosRF10.Location = New System.Drawing.Point(400, 242)
        Me.txtPosRF10.Name = "txtPosRF10"
        Me.txtPosRF10.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF10.TabIndex = 624
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Location = New System.Drawing.Point(6, 269)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(40, 13)
        Me.Label205.TabIndex = 625
        Me.Label205.Text = "11"
        '
        'txtPosC11
        '
        Me.txtPosC11.Location = New System.Drawing.Point(50, 266)
        Me.txtPosC11.Name = "txtPosC11"
        Me.txtPosC11.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC11.TabIndex = 626
        '
        'txtPos1B11
        '
        Me.txtPos1B11.Location = New System.Drawing.Point(100, 266)
        Me.txtPos1B11.Name = "txtPos1B11"
        Me.txtPos1B11.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B11.TabIndex = 627
        '
        'txtPos2B11
        '
        Me.txtPos2B11.Location = New System.Drawing.Point(150, 266)
        Me.txtPos2B11.Name = "txtPos2B11"
        Me.txtPos2B11.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B11.TabIndex = 628
        '
        'txtPos3B11
        '
        Me.txtPos3B11.Location = New System.Drawing.Point(200, 266)
        Me.txtPos3B11.Name = "txtPos3B11"
        Me.txtPos3B11.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B11.TabIndex = 629
        '
        'txtPosSS11
        '
        Me.txtPosSS11.Location = New System.Drawing.Point(250, 266)
        Me.txtPosSS11.Name = "txtPosSS11"
        Me.txtPosSS11.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS11.TabIndex = 630
        '
        'txtPosLF11
        '
        Me.txtPosLF11.Location = New System.Drawing.Point(300, 266)
        Me.txtPosLF11.Name = "txtPosLF11"
        Me.txtPosLF11.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF11.TabIndex = 631
        '
        'txtPosCF11
        '
        Me.txtPosCF11.Location = New System.Drawing.Point(350, 266)
        Me.txtPosCF11.Name = "txtPosCF11"
        Me.txtPosCF11.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF11.TabIndex = 632
        '
        'txtPosRF11
        '
        Me.txtPosRF11.Location = New System.Drawing.Point(400, 266)
        Me.txtPosRF11.Name = "txtPosRF11"
        Me.txtPosRF11.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF11.TabIndex = 633
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Location = New System.Drawing.Point(6, 293)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(40, 13)
        Me.Label206.TabIndex = 634
        Me.Label206.Text = "12"
        '
        'txtPosC12
        '
        Me.txtPosC12.Location = New System.Drawing.Point(50, 290)
        Me.txtPosC12.Name = "txtPosC12"
        Me.txtPosC12.Size = New System.Drawing.Size(46, 20)
        Me.txtPosC12.TabIndex = 635
        '
        'txtPos1B12
        '
        Me.txtPos1B12.Location = New System.Drawing.Point(100, 290)
        Me.txtPos1B12.Name = "txtPos1B12"
        Me.txtPos1B12.Size = New System.Drawing.Size(46, 20)
        Me.txtPos1B12.TabIndex = 636
        '
        'txtPos2B12
        '
        Me.txtPos2B12.Location = New System.Drawing.Point(150, 290)
        Me.txtPos2B12.Name = "txtPos2B12"
        Me.txtPos2B12.Size = New System.Drawing.Size(46, 20)
        Me.txtPos2B12.TabIndex = 637
        '
        'txtPos3B12
        '
        Me.txtPos3B12.Location = New System.Drawing.Point(200, 290)
        Me.txtPos3B12.Name = "txtPos3B12"
        Me.txtPos3B12.Size = New System.Drawing.Size(46, 20)
        Me.txtPos3B12.TabIndex = 638
        '
        'txtPosSS12
        '
        Me.txtPosSS12.Location = New System.Drawing.Point(250, 290)
        Me.txtPosSS12.Name = "txtPosSS12"
        Me.txtPosSS12.Size = New System.Drawing.Size(46, 20)
        Me.txtPosSS12.TabIndex = 639
        '
        'txtPosLF12
        '
        Me.txtPosLF12.Location = New System.Drawing.Point(300, 290)
        Me.txtPosLF12.Name = "txtPosLF12"
        Me.txtPosLF12.Size = New System.Drawing.Size(46, 20)
        Me.txtPosLF12.TabIndex = 640
        '
        'txtPosCF12
        '
        Me.txtPosCF12.Location = New System.Drawing.Point(350, 290)
        Me.txtPosCF12.Name = "txtPosCF12"
        Me.txtPosCF12.Size = New System.Drawing.Size(46, 20)
        Me.txtPosCF12.TabIndex = 641
        '
        'txtPosRF12
        '
        Me.txtPosRF12.Location = New System.Drawing.Point(400, 290)
        Me.txtPosRF12.Name = "txtPosRF12"
        Me.txtPosRF12.Size = New System.Drawing.Size(46, 20)
        Me.txtPosRF12.TabIndex = 642
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Location = New System.Drawing.Point(504, 9)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(56, 13)
        Me.Label207.TabIndex = 643
        Me.Label207.Text = "LgAvgPos"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(460, 29)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(40, 13)
        Me.Label208.TabIndex = 644
        Me.Label208.Text = "1"
        '
        'txtLgAvgPos1
        '
        Me.txtLgAvgPos1.Location = New System.Drawing.Point(504, 26)
        Me.txtLgAvgPos1.Name = "txtLgAvgPos1"
        Me.txtLgAvgPos1.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos1.TabIndex = 645
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Location = New System.Drawing.Point(460, 53)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(40, 13)
        Me.Label209.TabIndex = 646
        Me.Label209.Text = "2"
        '
        'txtLgAvgPos2
        '
        Me.txtLgAvgPos2.Location = New System.Drawing.Point(504, 50)
        Me.txtLgAvgPos2.Name = "txtLgAvgPos2"
        Me.txtLgAvgPos2.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos2.TabIndex = 647
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(460, 77)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(40, 13)
        Me.Label210.TabIndex = 648
        Me.Label210.Text = "3"
        '
        'txtLgAvgPos3
        '
        Me.txtLgAvgPos3.Location = New System.Drawing.Point(504, 74)
        Me.txtLgAvgPos3.Name = "txtLgAvgPos3"
        Me.txtLgAvgPos3.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos3.TabIndex = 649
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(460, 101)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(40, 13)
        Me.Label211.TabIndex = 650
        Me.Label211.Text = "4"
        '
        'txtLgAvgPos4
        '
        Me.txtLgAvgPos4.Location = New System.Drawing.Point(504, 98)
        Me.txtLgAvgPos4.Name = "txtLgAvgPos4"
        Me.txtLgAvgPos4.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos4.TabIndex = 651
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Location = New System.Drawing.Point(460, 125)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(40, 13)
        Me.Label212.TabIndex = 652
        Me.Label212.Text = "5"
        '
        'txtLgAvgPos5
        '
        Me.txtLgAvgPos5.Location = New System.Drawing.Point(504, 122)
        Me.txtLgAvgPos5.Name = "txtLgAvgPos5"
        Me.txtLgAvgPos5.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos5.TabIndex = 653
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Location = New System.Drawing.Point(460, 149)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(40, 13)
        Me.Label213.TabIndex = 654
        Me.Label213.Text = "6"
        '
        'txtLgAvgPos6
        '
        Me.txtLgAvgPos6.Location = New System.Drawing.Point(504, 146)
        Me.txtLgAvgPos6.Name = "txtLgAvgPos6"
        Me.txtLgAvgPos6.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos6.TabIndex = 655
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Location = New System.Drawing.Point(460, 173)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(40, 13)
        Me.Label214.TabIndex = 656
        Me.Label214.Text = "7"
        '
        'txtLgAvgPos7
        '
        Me.txtLgAvgPos7.Location = New System.Drawing.Point(504, 170)
        Me.txtLgAvgPos7.Name = "txtLgAvgPos7"
        Me.txtLgAvgPos7.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos7.TabIndex = 657
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Location = New System.Drawing.Point(460, 197)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(40, 13)
        Me.Label215.TabIndex = 658
        Me.Label215.Text = "8"
        '
        'txtLgAvgPos8
        '
        Me.txtLgAvgPos8.Location = New System.Drawing.Point(504, 194)
        Me.txtLgAvgPos8.Name = "txtLgAvgPos8"
        Me.txtLgAvgPos8.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos8.TabIndex = 659
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Location = New System.Drawing.Point(460, 221)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(40, 13)
        Me.Label216.TabIndex = 660
        Me.Label216.Text = "9"
        '
        'txtLgAvgPos9
        '
        Me.txtLgAvgPos9.Location = New System.Drawing.Point(504, 218)
        Me.txtLgAvgPos9.Name = "txtLgAvgPos9"
        Me.txtLgAvgPos9.Size = New System.Drawing.Size(56, 20)
        Me.txtLgAvgPos9.TabIndex = 661
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Location = New System.Drawing.Point(6, 327)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(118, 13)
        Me.Label217.TabIndex = 662
        Me.Label217.Text = "Call Game"
        '
        'cboCCall
        '
        Me.cboCCall.Location = New System.Drawing.Point(126, 324)
        Me.cboCCall.Name = "cboCCall"
        Me.cboCCall.Size = New System.Drawing.Size(80, 21)
        Me.cboCCall.TabIndex = 663
    End Sub

End Class
