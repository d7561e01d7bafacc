Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart5()
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label113)
        Me.TabPage3.Controls.Add(Me.Label114)
        Me.TabPage3.Controls.Add(Me.txtErr1)
        Me.TabPage3.Controls.Add(Me.Label115)
        Me.TabPage3.Controls.Add(Me.txtErr2)
        Me.TabPage3.Controls.Add(Me.Label116)
        Me.TabPage3.Controls.Add(Me.txtErr3)
        Me.TabPage3.Controls.Add(Me.Label117)
        Me.TabPage3.Controls.Add(Me.txtErr4)
        Me.TabPage3.Controls.Add(Me.Label118)
        Me.TabPage3.Controls.Add(Me.txtErr5)
        Me.TabPage3.Controls.Add(Me.Label119)
        Me.TabPage3.Controls.Add(Me.txtErr6)
        Me.TabPage3.Controls.Add(Me.Label120)
        Me.TabPage3.Controls.Add(Me.txtErr7)
        Me.TabPage3.Controls.Add(Me.Label121)
        Me.TabPage3.Controls.Add(Me.txtErr8)
        Me.TabPage3.Controls.Add(Me.Label122)
        Me.TabPage3.Controls.Add(Me.txtErr9)
        Me.TabPage3.Controls.Add(Me.Label123)
        Me.TabPage3.Controls.Add(Me.txtBatterBB36)
        Me.TabPage3.Controls.Add(Me.Label124)
        Me.TabPage3.Controls.Add(Me.txtBatterK36)
        Me.TabPage3.Controls.Add(Me.Label125)
        Me.TabPage3.Controls.Add(Me.txtBatterHBP36)
        Me.TabPage3.Controls.Add(Me.Label126)
        Me.TabPage3.Controls.Add(Me.txtLGBA)
        Me.TabPage3.Controls.Add(Me.Label127)
        Me.TabPage3.Controls.Add(Me.txtLGSlugPct)
        Me.TabPage3.Controls.Add(Me.Label128)
        Me.TabPage3.Controls.Add(Me.txtBAL)
        Me.TabPage3.Controls.Add(Me.Label129)
        Me.TabPage3.Controls.Add(Me.txtSlgL)
        Me.TabPage3.Controls.Add(Me.Label130)
        Me.TabPage3.Controls.Add(Me.txtBAR)
        Me.TabPage3.Controls.Add(Me.Label131)
        Me.TabPage3.Controls.Add(Me.txtSlgR)
        Me.TabPage3.Controls.Add(Me.Label132)
        Me.TabPage3.Controls.Add(Me.txtLgERA)
        Me.TabPage3.Controls.Add(Me.Label133)
        Me.TabPage3.Controls.Add(Me.txtLgHRPct)
        Me.TabPage3.Controls.Add(Me.Label134)
        Me.TabPage3.Controls.Add(Me.txtLgOBP)
        Me.TabPage3.Controls.Add(Me.Label135)
        Me.TabPage3.Controls.Add(Me.txtHRL)
        Me.TabPage3.Controls.Add(Me.Label136)
        Me.TabPage3.Controls.Add(Me.txtHRR)
        Me.TabPage3.Controls.Add(Me.Label137)
        Me.TabPage3.Controls.Add(Me.txtOBPL)
        Me.TabPage3.Controls.Add(Me.Label138)
        Me.TabPage3.Controls.Add(Me.txtOBPR)
        Me.TabPage3.Controls.Add(Me.Label139)
        Me.TabPage3.Controls.Add(Me.txtLGBBK)
        Me.TabPage3.Controls.Add(Me.Label140)
        Me.TabPage3.Controls.Add(Me.txtBBKL)
        Me.TabPage3.Controls.Add(Me.Label141)
        Me.TabPage3.Controls.Add(Me.txtBBKR)
        Me.TabPage3.Controls.Add(Me.Label142)
        Me.TabPage3.Controls.Add(Me.txtLgPnP)
        Me.TabPage3.Controls.Add(Me.Label143)
        Me.TabPage3.Controls.Add(Me.txtPnPL)
        Me.TabPage3.Controls.Add(Me.Label144)
        Me.TabPage3.Controls.Add(Me.txtPnPR)
        Me.TabPage3.Controls.Add(Me.Label145)
        Me.TabPage3.Controls.Add(Me.txtLgXBTPct)
        Me.TabPage3.Controls.Add(Me.Label146)
        Me.TabPage3.Controls.Add(Me.txtLgPHold)
        Me.TabPage3.Controls.Add(Me.Label147)
        Me.TabPage3.Controls.Add(Me.txtLgCArm)
        Me.TabPage3.Controls.Add(Me.Label148)
        Me.TabPage3.Controls.Add(Me.txtLgSprintSpeed)
        Me.TabPage3.Controls.Add(Me.Label149)
        Me.TabPage3.Controls.Add(Me.txtPitchCountAvg)
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(680, 560)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Averages"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(50, 9)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(46, 13)
        Me.Label113.TabIndex = 360
        Me.Label113.Text = "Err"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(6, 29)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(40, 13)
        Me.Label114.TabIndex = 361
        Me.Label114.Text = "1"
        '
        'txtErr1
        '
        Me.txtErr1.Location = New System.Drawing.Point(50, 26)
        Me.txtErr1.Name = "txtErr1"
        Me.txtErr1.Size = New System.Drawing.Size(46, 20)
        Me.txtErr1.TabIndex = 362
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(6, 53)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(40, 13)
        Me.Label115.TabIndex = 363
        Me.Label115.Text = "2"
        '
        'txtErr2
        '
        Me.txtErr2.Location = New System.Drawing.Point(50, 50)
        Me.txtErr2.Name = "txtErr2"
        Me.txtErr2.Size = New System.Drawing.Size(46, 20)
        Me.txtErr2.TabIndex = 364
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(6, 77)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(40, 13)
        Me.Label116.TabIndex = 365
        Me.Label116.Text = "3"
        '
        'txtErr3
        '
        Me.txtErr3.Location = New System.Drawing.Point(50, 74)
        Me.txtErr3.Name = "txtErr3"
        Me.txtErr3.Size = New System.Drawing.Size(46, 20)
        Me.txtErr3.TabIndex = 366
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(6, 101)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(40, 13)
        Me.Label117.TabIndex = 367
        Me.Label117.Text = "4"
        '
        'txtErr4
        '
        Me.txtErr4.Location = New System.Drawing.Point(50, 98)
        Me.txtErr4.Name = "txtErr4"
        Me.txtErr4.Size = New System.Drawing.Size(46, 20)
        Me.txtErr4.TabIndex = 368
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(6, 125)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(40, 13)
        Me.Label118.TabIndex = 369
        Me.Label118.Text = "5"
        '
        'txtErr5
        '
        Me.txtErr5.Location = New System.Drawing.Point(50, 122)
        Me.txtErr5.Name = "txtErr5"
        Me.txtErr5.Size = New System.Drawing.Size(46, 20)
        Me.txtErr5.TabIndex = 370
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(6, 149)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(40, 13)
        Me.Label119.TabIndex = 371
        Me.Label119.Text = "6"
        '
        'txtErr6
        '
        Me.txtErr6.Location = New System.Drawing.Point(50, 146)
        Me.txtErr6.Name = "txtErr6"
        Me.txtErr6.Size = New System.Drawing.Size(46, 20)
        Me.txtErr6.TabIndex = 372
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(6, 173)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(40, 13)
        Me.Label120.TabIndex = 373
        Me.Label120.Text = "7"
        '
        'txtErr7
        '
        Me.txtErr7.Location = New System.Drawing.Point(50, 170)
        Me.txtErr7.Name = "txtErr7"
        Me.txtErr7.Size = New System.Drawing.Size(46, 20)
        Me.txtErr7.TabIndex = 374
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(6, 197)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(40, 13)
        Me.Label121.TabIndex = 375
        Me.Label121.Text = "8"
        '
        'txtErr8
        '
        Me.txtErr8.Location = New System.Drawing.Point(50, 194)
        Me.txtErr8.Name = "txtErr8"
        Me.txtErr8.Size = New System.Drawing.Size(46, 20)
        Me.txtErr8.TabIndex = 376
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(6, 221)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(40, 13)
        Me.Label122.TabIndex = 377
        Me.Label122.Text = "9"
        '
        'txtErr9
        '
        Me.txtErr9.Location = New System.Drawing.Point(50, 218)
        Me.txtErr9.Name = "txtErr9"
        Me.txtErr9.Size = New System.Drawing.Size(46, 20)
        Me.txtErr9.TabIndex = 378
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(6, 255)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(118, 13)
        Me.Label123.TabIndex = 379
        Me.Label123.Text = "BatterBB36"
        '
        'txtBatterBB36
        '
        Me.txtBatterBB36.Location = New System.Drawing.Point(126, 252)
        Me.txtBatterBB36.Name = "txtBatterBB36"
        Me.txtBatterBB36.Size = New System.Drawing.Size(80, 20)
        Me.txtBatterBB36.TabIndex = 380
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(216, 255)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(118, 13)
        Me.Label124.TabIndex = 381
        Me.Label124.Text = "BatterK36"
        '
        'txtBatterK36
        '
        Me.txtBatterK36.Location = New System.Drawing.Point(336, 252)
        Me.txtBatterK36.Name = "txtBatterK36"
        Me.txtBatterK36.Size = New System.Drawing.Size(80, 20)
        Me.txtBatterK36.TabIndex = 382
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(426, 255)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(118, 13)
        Me.Label125.TabIndex = 383
        Me.Label125.Text = "BatterHBP36"
        '
        'txtBatterHBP36
        '
        Me.txtBatterHBP36.Location = New System.Drawing.Point(546, 252)
        Me.txtBatterHBP36.Name = "txtBatterHBP36"
        Me.txtBatterHBP36.Size = New System.Drawing.Size(80, 20)
        Me.txtBatterHBP36.TabIndex = 384
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(6, 281)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(118, 13)
        Me.Label126.TabIndex = 385
        Me.Label126.Text = "LGBA"
        '
        'txtLGBA
        '
        Me.txtLGBA.Location = New System.Drawing.Point(126, 278)
        Me.txtLGBA.Name = "txtLGBA"
        Me.txtLGBA.Size = New System.Drawing.Size(80, 20)
        Me.txtLGBA.TabIndex = 386
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(216, 281)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(118, 13)
        Me.Label127.TabIndex = 387
        Me.Label127.Text = "LGSlugPct"
        '
        'txtLGSlugPct
        '
        Me.txtLGSlugPct.Location = New System.Drawing.Point(336, 278)
        Me.txtLGSlugPct.Name = "txtLGSlugPct"
        Me.txtLGSlugPct.Size = New System.Drawing.Size(80, 20)
        Me.txtLGSlugPct.TabIndex = 388
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(426, 281)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(118, 13)
        Me.Label128.TabIndex = 389
        Me.Label128.Text = "BAL"
        '
        'txtBAL
        '
        Me.txtBAL.Location = New System.Drawing.Point(546, 278)
        Me.txtBAL.Name = "txtBAL"
        Me.txtBAL.Size = New System.Drawing.Size(80, 20)
        Me.txtBAL.TabIndex = 390
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(6, 307)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(118, 13)
        Me.Label129.TabIndex = 391
        Me.Label129.Text = "SlgL"
        '
        'txtSlgL
        '
        Me.txtSlgL.Location = New System.Drawing.Point(126, 304)
        Me.txtSlgL.Name = "txtSlgL"
        Me.txtSlgL.Size = New System.Drawing.Size(80, 20)
        Me.txtSlgL.TabIndex = 392
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(216, 307)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(118, 13)
        Me.Label130.TabIndex = 393
        Me.Label130.Text = "BAR"
        '
        'txtBAR
        '
        Me.txtBAR.Location = New System.Drawing.Point(336, 304)
        Me.txtBAR.Name = "txtBAR"
        Me.txtBAR.Size = New System.Drawing.Size(80, 20)
        Me.txtBAR.TabIndex = 394
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(426, 307)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(118, 13)
        Me.Label131.TabIndex = 395
        Me.Label131.Text = "SlgR"
        '
        'txtSlgR
        '
        Me.txtSlgR.Location = New System.Drawing.Point(546, 304)
        Me.txtSlgR.Name = "txtSlgR"
        Me.txtSlgR.Size = New System.Drawing.Size(80, 20)
        Me.txtSlgR.TabIndex = 396
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(6, 333)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(118, 13)
        Me.Label132.TabIndex = 397
        Me.Label132.Text = "LgERA"
        '
        'txtLgERA
        '
        Me.txtLgERA.Location = New System.Drawing.Point(126, 330)
        Me.txtLgERA.Name = "txtLgERA"
        Me.txtLgERA.Size = New System.Drawing.Size(80, 20)
        Me.txtLgERA.TabIndex = 398
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(216, 333)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(118, 13)
        Me.Label133.TabIndex = 399
        Me.Label133.Text = "LgHRPct"
        '
        'txtLgHRPct
        '
        Me.txtLgHRPct.Location = New System.Drawing.Point(336, 330)
        Me.txtLgHRPct.Name = "txtLgHRPct"
        Me.txtLgHRPct.Size = New System.Drawing.Size(80, 20)
        Me.txtLgHRPct.TabIndex = 400
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(426, 333)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(118, 13)
        Me.Label134.TabIndex = 401
        Me.Label134.Text = "LgOBP"
        '
        'txtLgOBP
        '
        Me.txtLgOBP.Location = New System.Drawing.Point(546, 330)
        Me.txtLgOBP.Name = "txtLgOBP"
        Me.txtLgOBP.Size = New System.Drawing.Size(80, 20)
        Me.txtLgOBP.TabIndex = 402
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(6, 359)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(118, 13)
        Me.Label135.TabIndex = 403
        Me.Label135.Text = "HRL"
        '
        'txtHRL
        '
        Me.txtHRL.Location = New System.Drawing.Point(126, 356)
        Me.txtHRL.Name = "txtHRL"
        Me.txtHRL.Size = New System.Drawing.Size(80, 20)
        Me.txtHRL.TabIndex = 404
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(216, 359)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(118, 13)
        Me.Label136.TabIndex = 405
        Me.Label136.Text = "HRR"
        '
        'txtHRR
        '
        Me.txtHRR.Location = New System.Drawing.Point(336, 356)
        Me.txtHRR.Name = "txtHRR"
        Me.txtHRR.Size = New System.Drawing.Size(80, 20)
        Me.txtHRR.TabIndex = 406
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(426, 359)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(118, 13)
        Me.Label137.TabIndex = 407
        Me.Label137.Text = "OBPL"
        '
        'txtOBPL
        '
        Me.txtOBPL.Location = New System.Drawing.Point(546, 356)
        Me.txtOBPL.Name = "txtOBPL"
        Me.txtOBPL.Size = New System.Drawing.Size(80, 20)
        Me.txtOBPL.TabIndex = 408
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(6, 385)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(118, 13)
        Me.Label138.TabIndex = 409
        Me.Label138.Text = "OBPR"
        '
        'txtOBPR
        '
        Me.txtOBPR.Location = New System.Drawing.Point(126, 382)
        Me.txtOBPR.Name = "txtOBPR"
        Me.txtOBPR.Size = New System.Drawing.Size(80, 20)
        Me.txtOBPR.TabIndex = 410
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(216, 385)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(118, 13)
        Me.Label139.TabIndex = 411
        Me.Label139.Text = "LGBBK"
        '
        'txtLGBBK
        '
        Me.txtLGBBK.Location = New System.Drawing.Point(336, 382)
        Me.txtLGBBK.Name = "txtLGBBK"
        Me.txtLGBBK.Size = New System.Drawing.Size(80, 20)
        Me.txtLGBBK.TabIndex = 412
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(426, 385)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(118, 13)
        Me.Label140.TabIndex = 413
        Me.Label140.Text = "BBKL"
        '
        'txtBBKL
        '
        Me.txtBBKL.Location = New System.Drawing.Point(546, 382)
        Me.txtBBKL.Name = "txtBBKL"
        Me.txtBBKL.Size = New System.Drawing.Size(80, 20)
        Me.txtBBKL.TabIndex = 414
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(6, 411)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(118, 13)
        Me.Label141.TabIndex = 415
        Me.Label141.Text = "BBKR"
        '
        'txtBBKR
        '
        Me.txtBBKR.Location = New System.Drawing.Point(126, 408)
        Me.txtBBKR.Name = "txtBBKR"
        Me.txtBBKR.Size = New System.Drawing.Size(80, 20)
        Me.txtBBKR.TabIndex = 416
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(216, 411)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(118, 13)
        Me.Label142.TabIndex = 417
        Me.Label142.Text = "LgPnP"
        '
        'txtLgPnP
        '
        Me.txtLgPnP.Location = New System.Drawing.Point(336, 408)
        Me.txtLgPnP.Name = "txtLgPnP"
        Me.txtLgPnP.Size = New System.Drawing.Size(80, 20)
        Me.txtLgPnP.TabIndex = 418
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(426, 411)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(118, 13)
        Me.Label143.TabIndex = 419
        Me.Label143.Text = "PnPL"
        '
        'txtPnPL
        '
        Me.txtPnPL.Location = New System.Drawing.Point(546, 408)
        Me.txtPnPL.Name = "txtPnPL"
        Me.txtPnPL.Size = New System.Drawing.Size(80, 20)
        Me.txtPnPL.TabIndex = 420
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(6, 437)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(118, 13)
        Me.Label144.TabIndex = 421
        Me.Label144.Text = "PnPR"
        '
        'txtPnPR
        '
        Me.txtPnPR.Location = New System.Drawing.Point(126, 434)
        Me.txtPnPR.Name = "txtPnPR"
        Me.txtPnPR.Size = New System.Drawing.Size(80, 20)
        Me.txtPnPR.TabIndex = 422
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(216, 437)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(118, 13)
        Me.Label145.TabIndex = 423
        Me.Label145.Text = "LgXBTPct"
        '
        'txtLgXBTPct
        '
        Me.txtLgXBTPct.Location = New System.Drawing.Point(336, 434)
        Me.txtLgXBTPct.Name = "txtLgXBTPct"
        Me.txtLgXBTPct.Size = New System.Drawing.Size(80, 20)
        Me.txtLgXBTPct.TabIndex = 424
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(426, 437)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(118, 13)
        Me.Label146.TabIndex = 425
        Me.Label146.Text = "LgPHold"
        '
        'txtLgPHold
        '
        Me.txtLgPHold.Location = New System.Drawing.Point(546, 434)
        Me.txtLgPHold.Name = "txtLgPHold"
        Me.txtLgPHold.Size = New System.Drawing.Size(80, 20)
        Me.txtLgPHold.TabIndex = 426
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(6, 463)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(118, 13)
        Me.Label147.TabIndex = 427
        Me.Label147.Text = "LgCArm"
        '
        'txtLgCArm
        '
        Me.txtLgCArm.Location = New System.Drawing.Point(126, 460)
        Me.txtLgCArm.Name = "txtLgCArm"
        Me.txtLgCArm.Size = New System.Drawing.Size(80, 20)
        Me.txtLgCArm.TabIndex = 428
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(216, 463)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(118, 13)
        Me.Label148.TabIndex = 429
        Me.Label148.Text = "LgSprintSpeed"
        '
        'txtLgSprintSpeed
        '
        Me.txtLgSprintSpeed.Location = New System.Drawing.Point(336, 460)
        Me.txtLgSprintSpeed.Name = "txtLgSprintSpeed"
        Me.txtLgSprintSpeed.Size = New System.Drawing.Size(80, 20)
        Me.txtLgSprintSpeed.TabIndex = 430
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(426, 463)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(118, 13)
        Me.Label149.TabIndex = 431
        Me.Label149.Text = "PitchCountAvg"
        '
        'txtPitchCountAvg
        '
        Me.txtPitchCountAvg.Location = New System.Drawing.Point(546, 460)
        Me.txtPitchCountAvg.Name = "txtPitchCountAvg"
        Me.txtPitchCountAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtPitchCountAvg.TabIndex = 432
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label150)
        Me.TabPage4.Controls.Add(Me.Label151)
        Me.TabPage4.Controls.Add(Me.Label152)
        Me.TabPage4.Controls.Add(Me.Label153)
        Me.TabPage4.Controls.Add(Me.Label154)
        Me.TabPage4.Controls.Add(Me.txtBBLeft)
        Me.TabPage4.Controls.Add(Me.txtBBRight)
        Me.TabPage4.Controls.Add(Me.txtBBLB)
        Me.TabPage4.Controls.Add(Me.txtBBRB)
        Me.TabPage4.Controls.Add(Me.Label155)
        Me.TabPage4.Controls.Add(Me.txtSOLeft)
        Me.TabPage4.Controls.Add(Me.txtSORight)
        Me.TabPage4.Controls.Add(Me.txtSOLB)
        Me.TabPage4.Controls.Add(Me.txtSORB)
        Me.TabPage4.Controls.Add(Me.Label156)
        Me.TabPage4.Controls.Add(Me.txtHBPLeft)
        Me.TabPage4.Controls.Add(Me.txtHBPRight)
        Me.TabPage4.Controls.Add(Me.txtHBPLB)
        Me.TabPage4.Controls.Add(Me.txtHBPRB)
        Me.TabPage4.Controls.Add(Me.Label157)
        Me.TabPage4.Controls.Add(Me.txtWPLeft)
        Me.TabPage4.Controls.Add(Me.txtWPRight)
        Me.TabPage4.Controls.Add(Me.txtWPLeftB)
        Me.TabPage4.Controls.Add(Me.txtWPRightB)
        Me.TabPage4.Controls.Add(Me.Label158)
        Me.TabPage4.Controls.Add(Me.txtPBLeft)
        Me.TabPage4.Controls.Add(Me.txtPBRight)
        Me.TabPage4.Controls.Add(Me.txtPBLeftB)
        Me.TabPage4.Controls.Add(Me.txtPBRightB)
        Me.TabPage4.Controls.Add(Me.Label159)
        Me.TabPage4.Controls.Add(Me.Label160)
        Me.TabPage4.Controls.Add(Me.Label161)
        Me.TabPage4.Controls.Add(Me.Label162)
        Me.TabPage4.Controls.Add(Me.Label163)
        Me.TabPage4.Controls.Add(Me.txtBBActLeftF)
        Me.TabPage4.Controls.Add(Me.txtBBActRightF)
        Me.TabPage4.Controls.Add(Me.txtBBActLeftB)
        Me.TabPage4.Controls.Add(Me.txtBBActRightB)
        Me.TabPage4.Controls.Add(Me.Label164)
        Me.TabPage4.Controls.Add(Me.txtSOActLeftF)
        Me.TabPage4.Controls.Add(Me.txtSOActRightF)
        Me.TabPage4.Controls.Add(Me.txtSOActLeftB)
        Me.TabPage4.Controls.Add(Me.txtSOActRightB)
        Me.TabPage4.Controls.Add(Me.Label165)
        Me.TabPage4.Controls.Add(Me.txtHBPActLeftF)
        Me.TabPage4.Controls.Add(Me.txtHBPActRightF)
        Me.TabPage4.Controls.Add(Me.txtHBPActLeftB)
        Me.TabPage4.Controls.Add(Me.txtHBPActRightB)
        Me.TabPage4.Controls.Add(Me.Label166)
        Me.TabPage4.Controls.Add(Me.txtWPActLeftF)
        Me.TabPage4.Controls.Add(Me.txtWPActRightF)
        Me.TabPage4.Controls.Add(Me.txtWPActLeftB)
        Me.TabPage4.Controls.Add(Me.txtWPActRightB)
        Me.TabPage4.Controls.Add(Me.btnActualBBSOHBPWP)
        Me.TabPage4.Controls.Add(Me.Label167)
        Me.TabPage4.Controls.Add(Me.txtHBPper36)
        Me.TabPage4.Controls.Add(Me.Label168)
        Me.TabPage4.Controls.Add(Me.txtPitPer20)
        Me.TabPage4.Controls.Add(Me.Label169)
        Me.TabPage4.Controls.Add(Me.txtOFAvgPer20)
        Me.TabPage4.Controls.Add(Me.Label170)
        Me.TabPage4.Controls.Add(Me.txtIFAvgPer20)
        Me.TabPage4.Controls.Add(Me.Label171)
        Me.TabPage4.Controls.Add(Me.txtSOper36)
        Me.TabPage4.Controls.Add(Me.Label172)
        Me.TabPage4.Controls.Add(Me.txtBBper36)
        Me.TabPage4.Controls.Add(Me.Label173)
        Me.TabPage4.Controls.Add(Me.txtDP)
        Me.TabPage4.Controls.Add(Me.Label174)
        Me.TabPage4.Controls.Add(Me.txtSILeftIF)
        Me.TabPage4.Controls.Add(Me.Label175)
        Me.TabPage4.Controls.Add(Me.txtHROFRight)
        Me.TabPage4.Controls.Add(Me.Label176)
        Me.TabPage4.Controls.Add(Me.txtHROFLeft)
        Me.TabPage4.Controls.Add(Me.Label177)
        Me.TabPage4.Controls.Add(Me.txtSIRight)
        Me.TabPage4.Controls.Add(Me.Label178)
        Me.TabPage4.Controls.Add(Me.txtDOLeft)
        Me.TabPage4.Controls.Add(Me.Label179)
        Me.TabPage4.Controls.Add(Me.txtDORight)
        Me.TabPage4.Controls.Add(Me.Label180)
        Me.TabPage4.Controls.Add(Me.txtTRLeft)
        Me.TabPage4.Controls.Add(Me.Label181)
        Me.TabPage4.Controls.Add(Me.txtTRRight)
        Me.TabPage4.Controls.Add(Me.Label182)
        Me.TabPage4.Controls.Add(Me.txtHRLeft)
        Me.TabPage4.Controls.Add(Me.Label183)
        Me.TabPage4.Controls.Add(Me.txtHRRight)
        Me.TabPage4.Controls.Add(Me.Label184)
        Me.TabPage4.Controls.Add(Me.txtSILeft)
        Me.TabPage4.Controls.Add(Me.Label185)
        Me.TabPage4.Controls.Add(Me.txtSIRightIF)
        Me.TabPage4.Controls.Add(Me.Label186)
        Me.TabPage4.Controls.Add(Me.txtPBK)
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(680, 560)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Pitcher Chances"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(50, 9)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(46, 13)
        Me.Label150.TabIndex = 433
        Me.Label150.Text = "Left"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(100, 9)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(46, 13)
        Me.Label151.TabIndex = 434
        Me.Label151.Text = "Right"
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(150, 9)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(46, 13)
        Me.Label152.TabIndex = 435
        Me.Label152.Text = "LeftB"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(200, 9)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(46, 13)
        Me.Label153.TabIndex = 436
        Me.Label153.Text = "RightB"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(6, 29)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(40, 13)
        Me.Label154.TabIndex = 437
        Me.Label154.Text = "BB"
        '
        'txtBBLeft
        '
        Me.txtBBLeft.Location = New System.Drawing.Point(50, 26)
        Me.txtBBLeft.Name = "txtBBLeft"
        Me.txtBBLeft.Size = New System.Drawing.Size(46, 20)
        Me.txtBBLeft.TabIndex = 438
        '
        'txtBBRight
        '
        Me.txtBBRight.Location = New System.Drawing.Point(100, 26)
        Me.txtBBRight.Name = "txtBBRight"
        Me.txtBBRight.Size = New System.Drawing.Size(46, 20)
        Me.txtBBRight.TabIndex = 439
        '
        'txtBBLB
        '
        Me.txtBBLB.Location = New System.Drawing.Point(150, 26)
        Me.txtBBLB.Name = "txtBBLB"
        Me.txtBBLB.Size = New System.Drawing.Size(46, 20)
        Me.txtBBLB.TabIndex = 440
        '
        'txtBBRB
        '
        Me.txtBBRB.Location = New System.Drawing.Point(200, 26)
        Me.txtBBRB.Name = "txtBBRB"
        Me.txtBBRB.Size = New System.Drawing.Size(46, 20)
        Me.txtBBRB.TabIndex = 441
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(6, 53)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(40, 13)
        Me.Label155.TabIndex = 442
        Me.Label155.Text = "SO"
        '
        'txtSOLeft
        '
        Me.txtSOLeft.Location = New System.Drawing.Point(50, 50)
        Me.txtSOLeft.Name = "txtSOLeft"
        Me.txtSOLeft.Size = New System.Drawing.Size(46, 20)
        Me.txtSOLeft.TabIndex = 443
        '
        'txtSORight
        '
        Me.txtSORight.Location = New System.Drawing.Point(100, 50)
        Me.txtSORight.Name = "txtSORight"
        Me.txtSORight.Size = New System.Drawing.Size(46, 20)
        Me.txtSORight.TabIndex = 444
        '
        'txtSOLB
        '
        Me.txtSOLB.Location = New System.Drawing.Point(150, 50)
        Me.txtSOLB.Name = "txtSOLB"
        Me.txtSOLB.Size = New System.Drawing.Size(46, 20)
        Me.txtSOLB.TabIndex = 445
        '
        'txtSORB
        '
        Me.txtSORB.Location = New System.Drawing.Point(200, 50)
        Me.txtSORB.Name = "txtSORB"
        Me.txtSORB.Size = New System.Drawing.Size(46, 20)
        Me.txtSORB.TabIndex = 446
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(6, 77)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(40, 13)
        Me.Label156.TabIndex = 447
        Me.Label156.Text = "HBP"
        '
        'txtHBPLeft
        '
        Me.txtHBPLeft.Location = New System.Drawing.Point(50, 74)
        Me.txtHBPLeft.Name = "txtHBPLeft"
        Me.txtHBPLeft.Size = New System.Drawing.Size(46, 20)
        Me.txtHBPLeft.TabIndex = 448
        '
        'txtHBPRight
        '
        Me.txtHBPRight.Location = New System.Drawing.Point(100, 74)
        Me.txtHBPRight.Name = "txtHBPRight"
        Me.txtHBPRight.Size = New System.Drawing.Size(46, 20)
        Me.txtHBPRight.TabIndex = 449
        '
        'txtHBPLB
        '
        Me.txtHBPLB.Location = New System.Drawing.Point(150, 74)
        Me.txtHBPLB.Name = "txtHBPLB"
        Me.txtHBPLB.Size = New System.Drawing.Size(46, 20)
        Me.txtHBPLB.TabIndex = 450
        '
        'txtHBPRB
        '
        Me.txtHBPRB.Location = New System.Drawing.Point(200, 74)
        Me.txtHBPRB.Name = "txtHBPRB"
        Me.txtHBPRB.Size = New System.Drawing.Size(46, 20)
        Me.txtHBPRB.TabIndex = 451
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(6, 101)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(40, 13)
        Me.Label157.TabIndex = 452
        Me.Label157.Text = "WP"
        '
        'txtWPLeft
        '
        Me.txtWPLeft.Location = New System.Drawing.Point(50, 98)
        Me.txtWPLeft.Name = "txtWPLeft"
        Me.txtWPLeft.Size = New System.Drawing.Size(46, 20)
        Me.txtWPLeft.TabIndex = 453
        '
        'txtWPRight
        '
        Me.txtWPRight.Location = New System.Drawing.Point(100, 98)
        Me.txtWPRight.Name = "txtWPRight"
        Me.txtWPRight.Size = New System.Drawing.Size(46, 20)
        Me.txtWPRight.TabIndex = 454
        '
        'txtWPLeftB
        '
        Me.txtWPLeftB.Location = New System.Drawing.Point(150, 98)
        Me.txtWPLeftB.Name = "txtWPLeftB"
        Me.txtWPLeftB.Size = New System.Drawing.Size(46, 20)
        Me.txtWPLeftB.TabIndex = 455
        '
        'txtWPRightB
        '
        Me.txtWPRightB.Location = New System.Drawing.Point(200, 98)
        Me.txtWPRightB.Name = "txtWPRightB"
        Me.txtWPRightB.Size = New System.Drawing.Size(46, 20)
        Me.txtWPRightB.TabIndex = 456
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(6, 125)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(40, 13)
        Me.Label158.TabIndex = 457
        Me.Label158.Text = "PB"
        '
        'txtPBLeft
        '
        Me.txtPBLeft.Location = New System.Drawing.Point(50, 122)
        Me.txtPBLeft.Name = "txtPBLeft"
        Me.txtPBLeft.Size = New System.Drawing.Size(46, 20)
        Me.txtPBLeft.TabIndex = 458
        '
        'txtPBRight
        '
        Me.txtPBRight.Location = New System.Drawing.Point(100, 122)
        Me.txtPBRight.Name = "txtPBRight"
        Me.txtPBRight.Size = New System.Drawing.Size(46, 20)
        Me.txtPBRight.TabIndex = 459
        '
        'txtPBLeftB
        '
        Me.txtPBLeftB.Location = New System.Drawing.Point(150, 122)
        Me.txtPBLeftB.Name = "txtPBLeftB"
        Me.txtPBLeftB.Size = New System.Drawing.Size(46, 20)
        Me.txtPBLeftB.TabIndex = 460
        '
        'txtPBRightB
        '
        Me.txtPBRightB.Location = New System.Drawing.Point(200, 122)
        Me.txtPBRightB.Name = "txtPBRightB"
        Me.txtPBRightB.Size = New System.Drawing.Size(46, 20)
        Me.txtPBRightB.TabIndex = 461
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(304, 9)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(63, 13)
        Me.Label159.TabIndex = 462
        Me.Label159.Text = "ActLeftF"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(371, 9)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(63, 13)
        Me.Label160.TabIndex = 463
        Me.Label160.Text = "ActRightF"
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(438, 9)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(63, 13)
        Me.Label161.TabIndex = 464
        Me.Label161.Text = "ActLeftB"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(505, 9)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(63, 13)
        Me.Label162.TabIndex = 465
        Me.Label162.Text = "ActRightB"
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(260, 29)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(40, 13)
        Me.Label163.TabIndex = 466
        Me.Label163.Text = "BB"
        '
        'txtBBActLeftF
        '
        Me.txtBBActLeftF.Location = New System.Drawing.Point(304, 26)
        Me.txtBBActLeftF.Name = "txtBBActLeftF"
        Me.txtBBActLeftF.Size = New System.Drawing.Size(63, 20)
        Me.txtBBActLeftF.TabIndex = 467
        '
        'txtBBActRightF
        '
        Me.txtBBActRightF.Location = New System.Drawing.Point(371, 26)
        Me.txtBBActRightF.Name = "txtBBActRightF"
        Me.txtBBActRightF.Size = New System.Drawing.Size(63, 20)
        Me.txtBBActRightF.TabIndex = 468
        '
        'txtBBActLeftB
        '
        Me.txtBBActLeftB.Location = New System.Drawing.Point(438, 26)
        Me.txtBBActLeftB.Name = "txtBBActLeftB"
        Me.txtBBActLeftB.Size = New System.Drawing.Size(63, 20)
        Me.txtBBActLeftB.TabIndex = 469
        '
        'txtBBActRightB
        '
        Me.txtBBActRightB.Location = New System.Drawing.Point(505, 26)
        Me.txtBBActRightB.Name = "txtBBActRightB"
        Me.txtBBActRightB.Size = New System.Drawing.Size(63, 20)
        Me.txtBBActRightB.TabIndex = 470
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(260, 53)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(40, 13)
        Me.Label164.TabIndex = 471
        Me.Label164.Text = "SO"
        '
        'txtSOActLeftF
        '
        Me.txtSOActLeftF.Location = New System.Drawing.Point(304, 50)
        Me.txtSOActLeftF.Name = "txtSOActLeftF"
        Me.txtSOActLeftF.Size = New System.Drawing.Size(63, 20)
        Me.txtSOActLeftF.TabIndex = 472
        '
        'txtSOActRightF
        '
        Me.txtSOActRightF.Location = New System.Drawing.Point(371, 50)
        Me.txtSOActRightF.Name = "txtSOActRightF"
        Me.txtSOActRightF.Size = New System.Drawing.Size(63, 20)
        Me.txtSOActRightF.TabIndex = 473
        '
        'txtSOActLeftB
        '
        Me.txtSOActLeftB.Location = New System.Drawing.Point(438, 50)
        Me.txtSOActLeftB.Name = "txtSOActLeftB"
        Me.txtSOActLeftB.Size = New System.Drawing.Size(63, 20)
        Me.txtSOActLeftB.TabIndex = 474
        '
        'txtSOActRightB
        '
        Me.txtSOActRightB.Location = New System.Drawing.Point(505, 50)
        Me.txtSOActRightB.Name = "txtSOActRightB"
        Me.txtSOActRightB.Size = New System.Drawing.Size(63, 20)
        Me.txtSOActRightB.TabIndex = 475
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(260, 77)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(40, 13)
        Me.Label165.TabIndex = 476
        Me.Label165.Text = "HBP"
        '
        'txtHBPActLeftF
        '
        Me.txtHBPActLeftF.Location = New System.Drawing.Point(304, 74)
        Me.txtHBPActLeftF.Name = "txtHBPActLeftF"
        Me.txtHBPActLeftF.Size = New System.Drawing.Size(63, 20)
        Me.txtHBPActLeftF.TabIndex = 477
        '
        'txtHBPActRightF
        '
        Me.txtHBPActRightF.Location = New System.Drawing.Point(371, 74)
        Me.txtHBPActRightF.Name = "txtHBPActRightF"
        Me.txtHBPActRightF.Size = New System.Drawing.Size(63, 20)
        Me.txtHBPActRightF.TabIndex = 478
        '
        'txtHBPActLeftB
        '
        Me.txtHBPActLeftB.Location = New System.Drawing.Point(438, 74)
        Me.txtHBPActLeftB.Name = "txtHBPActLeftB"
        Me.txtHBPActLeftB.Size = New System.Drawing.Size(63, 20)
        Me.txtHBPActLeftB.TabIndex = 479
        '
        'txtHBPActRightB
        '
        Me.txtHBPActRightB.Location = New System.Drawing.Point(505, 74)
        Me.txtHBPActRightB.Name = "txtHBPActRightB"
        Me.txtHBPActRightB.Size = New System.Drawing.Size(63, 20)
        Me.txtHBPActRightB.TabIndex = 480
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(260, 101)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(40, 13)
        Me.Label166.TabIndex = 481
        Me.Label166.Text = "WP"
        '
        'txtWPActLeftF
        '
        Me.txtWPActLeftF.Location = New System.Drawing.Point(304, 98)
        Me.txtWPActLeftF.Name = "txtWPActLeftF"
        Me.txtWPActLeftF.Size = New System.Drawing.Size(63, 20)
        Me.txtWPActLeftF.TabIndex = 482
        '
        'txtWPActRightF
        '
        Me.txtWPActRightF.Location = New System.Drawing.Point(371, 98)
        Me.txtWPActRightF.Name = "txtWPActRightF"
        Me.txtWPActRightF.Size = New System.Drawing.Size(63, 20)
        Me.txtWPActRightF.TabIndex = 483
        '
        'txtWPActLeftB
        '
        Me.txtWPActLeftB.Location = New System.Drawing.Point(438, 98)
        Me.txtWPActLeftB.Name = "txtWPActLeftB"
        Me.txtWPActLeftB.Size = New System.Drawing.Size(63, 20)
        Me.txtWPActLeftB.TabIndex = 484
        '
        'txtWPActRightB
        '
        Me.txtWPActRightB.Location = New System.Drawing.Point(505, 98)
        Me.txtWPActRightB.Name = "txtWPActRightB"
        Me.txtWPActRightB.Size = New System.Drawing.Size(63, 20)
        Me.txtWPActRightB.TabIndex = 485
        '
        'btnActualBBSOHBPWP
        '
        Me.btnActualBBSOHBPWP.Location = New System.Drawing.Point(6, 156)
        Me.btnActualBBSOHBPWP.Name = "btnActualBBSOHBPWP"
        Me.btnActualBBSOHBPWP.Size = New System.Drawing.Size(195, 24)
        Me.btnActualBBSOHBPWP.TabIndex = 486
        Me.btnActualBBSOHBPWP.Text = "Actual BB/SO/HBP/WP"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(216, 159)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(118, 13)
        Me.Label167.TabIndex = 487
        Me.Label167.Text = "HBPper36"
        '
        'txtHBPper36
        '
        Me.txtHBPper36.Location = New System.Drawing.Point(336, 156)
        Me.txtHBPper36.Name = "txtHBPper36"
        Me.txtHBPper36.Size = New System.Drawing.Size(80, 20)
        Me.txtHBPper36.TabIndex = 488
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Location = New System.Drawing.Point(426, 159)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(118, 13)
        Me.Label168.TabIndex = 489
        Me.Label168.Text = "PitPer20"
        '
        'txtPitPer20
        '
        Me.txtPitPer20.Location = New System.Drawing.Point(546, 156)
        Me.txtPitPer20.Name = "txtPitPer20"
        Me.txtPitPer20.Size = New System.Drawing.Size(80, 20)
        Me.txtPitPer20.TabIndex = 490
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(6, 185)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(118, 13)
        Me.Label169.TabIndex = 491
        Me.Label169.Text = "OFAvgPer20"
        '
        'txtOFAvgPer20
        '
        Me.txtOFAvgPer20.Location = New System.Drawing.Point(126, 182)
        Me.txtOFAvgPer20.Name = "txtOFAvgPer20"
        Me.txtOFAvgPer20.Size = New System.Drawing.Size(80, 20)
        Me.txtOFAvgPer20.TabIndex = 492
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(216, 185)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(118, 13)
        Me.Label170.TabIndex = 493
        Me.Label170.Text = "IFAvgPer20"
        '
        'txtIFAvgPer20
        '
        Me.txtIFAvgPer20.Location = New System.Drawing.Point(336, 182)
        Me.txtIFAvgPer20.Name = "txtIFAvgPer20"
        Me.txtIFAvgPer20.Size = New System.Drawing.Size(80, 20)
        Me.txtIFAvgPer20.TabIndex = 494
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(426, 185)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(118, 13)
        Me.Label171.TabIndex = 495
        Me.Label171.Text = "SOper36"
        '
        'txtSOper36
        '
        Me.txtSOper36.Location = New System.Drawing.Point(546, 182)
        Me.txtSOper36.Name = "txtSOper36"
        Me.txtSOper36.Size = New System.Drawing.Size(80, 20)
        Me.txtSOper36.TabIndex = 496
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(6, 211)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(118, 13)
        Me.Label172.TabIndex = 497
        Me.Label172.Text = "BBper36"
        '
        'txtBBper36
        '
        Me.txtBBper36.Location = New System.Drawing.Point(126, 208)
        Me.txtBBper36.Name = "txtBBper36"
        Me.txtBBper36.Size = New System.Drawing.Size(80, 20)
        Me.txtBBper36.TabIndex = 498
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(216, 211)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(118, 13)
        Me.Label173.TabIndex = 499
        Me.Label173.Text = "DP"
        '
        'txtDP
        '
        Me.txtDP.Location = New System.Drawing.Point(336, 208)
        Me.txtDP.Name = "txtDP"
        Me.txtDP.Size = New System.Drawing.Size(80, 20)
        Me.txtDP.TabIndex = 500
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(426, 211)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(118, 13)
        Me.Label174.TabIndex = 501
        Me.Label174.Text = "SILeftIF"
        '
        'txtSILeftIF
        '
        Me.txtSILeftIF.Location = New System.Drawing.Point(546, 208)
        Me.txtSILeftIF.Name = "txtSILeftIF"
        Me.txtSILeftIF.Size = New System.Drawing.Size(80, 20)
        Me.txtSILeftIF.TabIndex = 502
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(6, 237)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(118, 13)
        Me.Label175.TabIndex = 503
        Me.Label175.Text = "HROFRight"
        '
        'txtHROFRight
        '
        Me.txtHROFRight.Location = New System.Drawing.Point(126, 234)
        Me.txtHROFRight.Name = "txtHROFRight"
        Me.txtHROFRight.Size = New System.Drawing.Size(80, 20)
        Me.txtHROFRight.TabIndex = 504
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(216, 237)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(118, 13)
        Me.Label176.TabIndex = 505
        Me.Label176.Text = "HROFLeft"
        '
        'txtHROFLeft
        '
        Me.txtHROFLeft.Location = New System.Drawing.Point(336, 234)
        Me.txtHROFLeft.Name = "txtHROFLeft"
        Me.txtHROFLeft.Size = New System.Drawing.Size(80, 20)
        Me.txtHROFLeft.TabIndex = 506
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(426, 237)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(118, 13)
        Me.Label177.TabIndex = 507
        Me.Label177.Text = "SIRight"
        '
        'txtSIRight
        '
        Me.txtSIRight.Location = New System.Drawing.Point(546, 234)
        Me.txtSIRight.Name = "txtSIRight"
        Me.txtSIRight.Size = New System.Drawing.Size(80, 20)
        Me.txtSIRight.TabIndex = 508
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(6, 263)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(118, 13)
        Me.Label178.TabIndex = 509
        Me.Label178.Text = "DOLeft"
        '
        'txtDOLeft
        '
        Me.txtDOLeft.Location = New System.Drawing.Point(126, 260)
        Me.txtDOLeft.Name = "txtDOLeft"
        Me.txtDOLeft.Size = New System.Drawing.Size(80, 20)
        Me.txtDOLeft.TabIndex = 510
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(216, 263)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(118, 13)
        Me.Label179.TabIndex = 511
        Me.Label179.Text = "DORight"
        '
        'txtDORight
        '
        Me.txtDORight.Location = New System.Drawing.Point(336, 260)
        Me.txtDORight.Name = "txtDORight"
        Me.txtDORight.Size = New System.Drawing.Size(80, 20)
        Me.txtDORight.TabIndex = 512
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(426, 263)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(118, 13)
        Me.Label180.TabIndex = 513
        Me.Label180.Text = "TRLeft"
        '
        'txtTRLeft
        '
        Me.txtTRLeft.Location = New System.Drawing.Point(546, 260)
        Me.txtTRLeft.Name = "txtTRLeft"
        Me.txtTRLeft.Size = New System.Drawing.Size(80, 20)
        Me.txtTRLeft.TabIndex = 514
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(6, 289)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(118, 13)
        Me.Label181.TabIndex = 515
        Me.Label181.Text = "TRRight"
        '
        'txtTRRight
        '
        Me.txtTRRight.Location = New System.Drawing.Point(126, 286)
        Me.txtTRRight.Name = "txtTRRight"
        Me.txtTRRight.Size = New System.Drawing.Size(80, 20)
        Me.txtTRRight.TabIndex = 516
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(216, 289)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(118, 13)
        Me.Label182.TabIndex = 517
        Me.Label182.Text = "HRLeft"
        '
        'txtHRLeft
        '
        Me.txtHRLeft.Location = New System.Drawing.Point(336, 286)
        Me.txtHRLeft.Name = "txtHRLeft"
        Me.txtHRLeft.Size = New System.Drawing.Size(80, 20)
        Me.txtHRLeft.TabIndex = 518
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(426, 289)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(118, 13)
        Me.Label183.TabIndex = 519
        Me.Label183.Text = "HRRight"
        '
        'txtHRRight
        '
        Me.txtHRRight.Location = New System.Drawing.Point(546, 286)
        Me.txtHRRight.Name = "txtHRRight"
        Me.txtHRRight.Size = New System.Drawing.Size(80, 20)
        Me.txtHRRight.TabIndex = 520
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(6, 315)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(118, 13)
        Me.Label184.TabIndex = 521
        Me.Label184.Text = "SILeft"
        '
        'txtSILeft
        '
        Me.txtSILeft.Location = New System.Drawing.Point(126, 312)
        Me.txtSILeft.Name = "txtSILeft"
        Me.txtSILeft.Size = New System.Drawing.Size(80, 20)
        Me.txtSILeft.TabIndex = 522
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(216, 315)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(118, 13)
        Me.Label185.TabIndex = 523
        Me.Label185.Text = "SIRightIF"
        '
        'txtSIRightIF
        '
        Me.txtSIRightIF.Location = New System.Drawing.Point(336, 312)
        Me.txtSIRightIF.Name = "txtSIRightIF"
        Me.txtSIRightIF.Size = New System.Drawing.Size(80, 20)
        Me.txtSIRightIF.TabIndex = 524
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(426, 315)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(118, 13)
        Me.Label186.TabIndex = 525
        Me.Label186.Text = "PBK"
        '
        'txtPBK
        '
        Me.txtPBK.Location = New System.Drawing.Point(546, 312)
        Me.txtPBK.Name = "txtPBK"
        Me.txtPBK.Size = New System.Drawing.Size(80, 20)
        Me.txtPBK.TabIndex = 526
    End Sub

End Class
