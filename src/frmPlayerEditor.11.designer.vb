Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart11()
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.btnFstBrkFXAll)
        Me.TabPage17.Controls.Add(Me.Label370)
        Me.TabPage17.Controls.Add(Me.txtFXOtherSum)
        Me.TabPage17.Controls.Add(Me.Label371)
        Me.TabPage17.Controls.Add(Me.txtFXKNSum)
        Me.TabPage17.Controls.Add(Me.Label372)
        Me.TabPage17.Controls.Add(Me.txtFXCUSum)
        Me.TabPage17.Controls.Add(Me.Label373)
        Me.TabPage17.Controls.Add(Me.txtFXCHSum)
        Me.TabPage17.Controls.Add(Me.Label374)
        Me.TabPage17.Controls.Add(Me.txtFXSLSum)
        Me.TabPage17.Controls.Add(Me.Label375)
        Me.TabPage17.Controls.Add(Me.txtFXFBSum)
        Me.TabPage17.Controls.Add(Me.Label376)
        Me.TabPage17.Controls.Add(Me.txtFXOtherNum)
        Me.TabPage17.Controls.Add(Me.Label377)
        Me.TabPage17.Controls.Add(Me.txtFXCUNum)
        Me.TabPage17.Controls.Add(Me.Label378)
        Me.TabPage17.Controls.Add(Me.txtFXCHNum)
        Me.TabPage17.Controls.Add(Me.Label379)
        Me.TabPage17.Controls.Add(Me.txtFXSLNum)
        Me.TabPage17.Controls.Add(Me.Label380)
        Me.TabPage17.Controls.Add(Me.txtFXFBNum)
        Me.TabPage17.Controls.Add(Me.Label381)
        Me.TabPage17.Controls.Add(Me.txtFXCUAvg)
        Me.TabPage17.Controls.Add(Me.Label382)
        Me.TabPage17.Controls.Add(Me.txtFXCHAvg)
        Me.TabPage17.Controls.Add(Me.Label383)
        Me.TabPage17.Controls.Add(Me.txtFXSLAvg)
        Me.TabPage17.Controls.Add(Me.Label384)
        Me.TabPage17.Controls.Add(Me.txtFXFBAvg)
        Me.TabPage17.Controls.Add(Me.Label385)
        Me.TabPage17.Controls.Add(Me.txtFXCTAvg)
        Me.TabPage17.Controls.Add(Me.Label386)
        Me.TabPage17.Controls.Add(Me.txtFXKNAvg)
        Me.TabPage17.Controls.Add(Me.Label387)
        Me.TabPage17.Controls.Add(Me.txtFXCTNum)
        Me.TabPage17.Controls.Add(Me.Label388)
        Me.TabPage17.Controls.Add(Me.txtFXKNNum)
        Me.TabPage17.Controls.Add(Me.Label389)
        Me.TabPage17.Controls.Add(Me.txtFXCTSum)
        Me.TabPage17.Controls.Add(Me.Label390)
        Me.TabPage17.Controls.Add(Me.txtFXSFAvg)
        Me.TabPage17.Controls.Add(Me.Label391)
        Me.TabPage17.Controls.Add(Me.txtFXSFNum)
        Me.TabPage17.Controls.Add(Me.Label392)
        Me.TabPage17.Controls.Add(Me.txtFXSFSum)
        Me.TabPage17.Controls.Add(Me.Label393)
        Me.TabPage17.Controls.Add(Me.txtFXFst)
        Me.TabPage17.Controls.Add(Me.Label394)
        Me.TabPage17.Controls.Add(Me.txtFXBrk)
        Me.TabPage17.AutoScroll = True
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(680, 560)
        Me.TabPage17.TabIndex = 15
        Me.TabPage17.Text = "Pitch FX"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'btnFstBrkFXAll
        '
        Me.btnFstBrkFXAll.Location = New System.Drawing.Point(6, 6)
        Me.btnFstBrkFXAll.Name = "btnFstBrkFXAll"
        Me.btnFstBrkFXAll.Size = New System.Drawing.Size(195, 24)
        Me.btnFstBrkFXAll.TabIndex = 1018
        Me.btnFstBrkFXAll.Text = "FX Fast/Break All"
        '
        'Label370
        '
        Me.Label370.AutoSize = True
        Me.Label370.Location = New System.Drawing.Point(216, 9)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(118, 13)
        Me.Label370.TabIndex = 1019
        Me.Label370.Text = "FXOtherSum"
        '
        'txtFXOtherSum
        '
        Me.txtFXOtherSum.Location = New System.Drawing.Point(336, 6)
        Me.txtFXOtherSum.Name = "txtFXOtherSum"
        Me.txtFXOtherSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXOtherSum.TabIndex = 1020
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Location = New System.Drawing.Point(426, 9)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(118, 13)
        Me.Label371.TabIndex = 1021
        Me.Label371.Text = "FXKNSum"
        '
        'txtFXKNSum
        '
        Me.txtFXKNSum.Location = New System.Drawing.Point(546, 6)
        Me.txtFXKNSum.Name = "txtFXKNSum"
        Me.txtFXKNSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXKNSum.TabIndex = 1022
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(6, 35)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(118, 13)
        Me.Label372.TabIndex = 1023
        Me.Label372.Text = "FXCUSum"
        '
        'txtFXCUSum
        '
        Me.txtFXCUSum.Location = New System.Drawing.Point(126, 32)
        Me.txtFXCUSum.Name = "txtFXCUSum"
        Me.txtFXCUSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCUSum.TabIndex = 1024
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Location = New System.Drawing.Point(216, 35)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(118, 13)
        Me.Label373.TabIndex = 1025
        Me.Label373.Text = "FXCHSum"
        '
        'txtFXCHSum
        '
        Me.txtFXCHSum.Location = New System.Drawing.Point(336, 32)
        Me.txtFXCHSum.Name = "txtFXCHSum"
        Me.txtFXCHSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCHSum.TabIndex = 1026
        '
        'Label374
        '
        Me.Label374.AutoSize = True
        Me.Label374.Location = New System.Drawing.Point(426, 35)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(118, 13)
        Me.Label374.TabIndex = 1027
        Me.Label374.Text = "FXSLSum"
        '
        'txtFXSLSum
        '
        Me.txtFXSLSum.Location = New System.Drawing.Point(546, 32)
        Me.txtFXSLSum.Name = "txtFXSLSum"
        Me.txtFXSLSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXSLSum.TabIndex = 1028
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(6, 61)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(118, 13)
        Me.Label375.TabIndex = 1029
        Me.Label375.Text = "FXFBSum"
        '
        'txtFXFBSum
        '
        Me.txtFXFBSum.Location = New System.Drawing.Point(126, 58)
        Me.txtFXFBSum.Name = "txtFXFBSum"
        Me.txtFXFBSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXFBSum.TabIndex = 1030
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(216, 61)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(118, 13)
        Me.Label376.TabIndex = 1031
        Me.Label376.Text = "FXOtherNum"
        '
        'txtFXOtherNum
        '
        Me.txtFXOtherNum.Location = New System.Drawing.Point(336, 58)
        Me.txtFXOtherNum.Name = "txtFXOtherNum"
        Me.txtFXOtherNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXOtherNum.TabIndex = 1032
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(426, 61)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(118, 13)
        Me.Label377.TabIndex = 1033
        Me.Label377.Text = "FXCUNum"
        '
        'txtFXCUNum
        '
        Me.txtFXCUNum.Location = New System.Drawing.Point(546, 58)
        Me.txtFXCUNum.Name = "txtFXCUNum"
        Me.txtFXCUNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCUNum.TabIndex = 1034
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(6, 87)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(118, 13)
        Me.Label378.TabIndex = 1035
        Me.Label378.Text = "FXCHNum"
        '
        'txtFXCHNum
        '
        Me.txtFXCHNum.Location = New System.Drawing.Point(126, 84)
        Me.txtFXCHNum.Name = "txtFXCHNum"
        Me.txtFXCHNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCHNum.TabIndex = 1036
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(216, 87)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(118, 13)
        Me.Label379.TabIndex = 1037
        Me.Label379.Text = "FXSLNum"
        '
        'txtFXSLNum
        '
        Me.txtFXSLNum.Location = New System.Drawing.Point(336, 84)
        Me.txtFXSLNum.Name = "txtFXSLNum"
        Me.txtFXSLNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXSLNum.TabIndex = 1038
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(426, 87)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(118, 13)
        Me.Label380.TabIndex = 1039
        Me.Label380.Text = "FXFBNum"
        '
        'txtFXFBNum
        '
        Me.txtFXFBNum.Location = New System.Drawing.Point(546, 84)
        Me.txtFXFBNum.Name = "txtFXFBNum"
        Me.txtFXFBNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXFBNum.TabIndex = 1040
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(6, 113)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(118, 13)
        Me.Label381.TabIndex = 1041
        Me.Label381.Text = "FXCUAvg"
        '
        'txtFXCUAvg
        '
        Me.txtFXCUAvg.Location = New System.Drawing.Point(126, 110)
        Me.txtFXCUAvg.Name = "txtFXCUAvg"
        Me.txtFXCUAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCUAvg.TabIndex = 1042
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Location = New System.Drawing.Point(216, 113)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(118, 13)
        Me.Label382.TabIndex = 1043
        Me.Label382.Text = "FXCHAvg"
        '
        'txtFXCHAvg
        '
        Me.txtFXCHAvg.Location = New System.Drawing.Point(336, 110)
        Me.txtFXCHAvg.Name = "txtFXCHAvg"
        Me.txtFXCHAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCHAvg.TabIndex = 1044
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(426, 113)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(118, 13)
        Me.Label383.TabIndex = 1045
        Me.Label383.Text = "FXSLAvg"
        '
        'txtFXSLAvg
        '
        Me.txtFXSLAvg.Location = New System.Drawing.Point(546, 110)
        Me.txtFXSLAvg.Name = "txtFXSLAvg"
        Me.txtFXSLAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXSLAvg.TabIndex = 1046
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(6, 139)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(118, 13)
        Me.Label384.TabIndex = 1047
        Me.Label384.Text = "FXFBAvg"
        '
        'txtFXFBAvg
        '
        Me.txtFXFBAvg.Location = New System.Drawing.Point(126, 136)
        Me.txtFXFBAvg.Name = "txtFXFBAvg"
        Me.txtFXFBAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXFBAvg.TabIndex = 1048
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(216, 139)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(118, 13)
        Me.Label385.TabIndex = 1049
        Me.Label385.Text = "FXCTAvg"
        '
        'txtFXCTAvg
        '
        Me.txtFXCTAvg.Location = New System.Drawing.Point(336, 136)
        Me.txtFXCTAvg.Name = "txtFXCTAvg"
        Me.txtFXCTAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCTAvg.TabIndex = 1050
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(426, 139)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(118, 13)
        Me.Label386.TabIndex = 1051
        Me.Label386.Text = "FXKNAvg"
        '
        'txtFXKNAvg
        '
        Me.txtFXKNAvg.Location = New System.Drawing.Point(546, 136)
        Me.txtFXKNAvg.Name = "txtFXKNAvg"
        Me.txtFXKNAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXKNAvg.TabIndex = 1052
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(6, 165)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(118, 13)
        Me.Label387.TabIndex = 1053
        Me.Label387.Text = "FXCTNum"
        '
        'txtFXCTNum
        '
        Me.txtFXCTNum.Location = New System.Drawing.Point(126, 162)
        Me.txtFXCTNum.Name = "txtFXCTNum"
        Me.txtFXCTNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCTNum.TabIndex = 1054
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(216, 165)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(118, 13)
        Me.Label388.TabIndex = 1055
        Me.Label388.Text = "FXKNNum"
        '
        'txtFXKNNum
        '
        Me.txtFXKNNum.Location = New System.Drawing.Point(336, 162)
        Me.txtFXKNNum.Name = "txtFXKNNum"
        Me.txtFXKNNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXKNNum.TabIndex = 1056
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(426, 165)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(118, 13)
        Me.Label389.TabIndex = 1057
        Me.Label389.Text = "FXCTSum"
        '
        'txtFXCTSum
        '
        Me.txtFXCTSum.Location = New System.Drawing.Point(546, 162)
        Me.txtFXCTSum.Name = "txtFXCTSum"
        Me.txtFXCTSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXCTSum.TabIndex = 1058
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(6, 191)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(118, 13)
        Me.Label390.TabIndex = 1059
        Me.Label390.Text = "FXSFAvg"
        '
        'txtFXSFAvg
        '
        Me.txtFXSFAvg.Location = New System.Drawing.Point(126, 188)
        Me.txtFXSFAvg.Name = "txtFXSFAvg"
        Me.txtFXSFAvg.Size = New System.Drawing.Size(80, 20)
        Me.txtFXSFAvg.TabIndex = 1060
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(216, 191)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(118, 13)
        Me.Label391.TabIndex = 1061
        Me.Label391.Text = "FXSFNum"
        '
        'txtFXSFNum
        '
        Me.txtFXSFNum.Location = New System.Drawing.Point(336, 188)
        Me.txtFXSFNum.Name = "txtFXSFNum"
        Me.txtFXSFNum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXSFNum.TabIndex = 1062
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(426, 191)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(118, 13)
        Me.Label392.TabIndex = 1063
        Me.Label392.Text = "FXSFSum"
        '
        'txtFXSFSum
        '
        Me.txtFXSFSum.Location = New System.Drawing.Point(546, 188)
        Me.txtFXSFSum.Name = "txtFXSFSum"
        Me.txtFXSFSum.Size = New System.Drawing.Size(80, 20)
        Me.txtFXSFSum.TabIndex = 1064
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(6, 217)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(118, 13)
        Me.Label393.TabIndex = 1065
        Me.Label393.Text = "FXFst"
        '
        'txtFXFst
        '
        Me.txtFXFst.Location = New System.Drawing.Point(126, 214)
        Me.txtFXFst.Name = "txtFXFst"
        Me.txtFXFst.Size = New System.Drawing.Size(80, 20)
        Me.txtFXFst.TabIndex = 1066
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(216, 217)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(118, 13)
        Me.Label394.TabIndex = 1067
        Me.Label394.Text = "FXBrk"
        '
        'txtFXBrk
        '
        Me.txtFXBrk.Location = New System.Drawing.Point(336, 214)
        Me.txtFXBrk.Name = "txtFXBrk"
        Me.txtFXBrk.Size = New System.Drawing.Size(80, 20)
        Me.txtFXBrk.TabIndex = 1068
    End Sub

End Class
