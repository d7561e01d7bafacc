Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart12()
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Label395)
        Me.TabPage18.Controls.Add(Me.numModBB)
        Me.TabPage18.Controls.Add(Me.Label396)
        Me.TabPage18.Controls.Add(Me.numModSO)
        Me.TabPage18.Controls.Add(Me.Label397)
        Me.TabPage18.Controls.Add(Me.numModHB)
        Me.TabPage18.Controls.Add(Me.Label398)
        Me.TabPage18.Controls.Add(Me.numModWP)
        Me.TabPage18.Controls.Add(Me.Label399)
        Me.TabPage18.Controls.Add(Me.numModBK)
        Me.TabPage18.Controls.Add(Me.Label400)
        Me.TabPage18.Controls.Add(Me.numModDO)
        Me.TabPage18.Controls.Add(Me.Label401)
        Me.TabPage18.Controls.Add(Me.numModTR)
        Me.TabPage18.Controls.Add(Me.Label402)
        Me.TabPage18.Controls.Add(Me.numModHR)
        Me.TabPage18.Controls.Add(Me.btnSaveMods)
        Me.TabPage18.Controls.Add(Me.Label403)
        Me.TabPage18.Controls.Add(Me.numModPB)
        Me.TabPage18.Controls.Add(Me.Label404)
        Me.TabPage18.Controls.Add(Me.numModErr)
        Me.TabPage18.Controls.Add(Me.Label405)
        Me.TabPage18.Controls.Add(Me.numModSI)
        Me.TabPage18.Controls.Add(Me.Label406)
        Me.TabPage18.Controls.Add(Me.numModSB)
        Me.TabPage18.Controls.Add(Me.Label407)
        Me.TabPage18.Controls.Add(Me.numModGIDP)
        Me.TabPage18.Controls.Add(Me.Label408)
        Me.TabPage18.Controls.Add(Me.numModSF)
        Me.TabPage18.Controls.Add(Me.Label409)
        Me.TabPage18.Controls.Add(Me.numMod00Cnt)
        Me.TabPage18.AutoScroll = True
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(680, 560)
        Me.TabPage18.TabIndex = 16
        Me.TabPage18.Text = "Modifiers"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(6, 9)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(118, 13)
        Me.Label395.TabIndex = 1069
        Me.Label395.Text = "ModBB"
        '
        'numModBB
        '
        Me.numModBB.Location = New System.Drawing.Point(126, 6)
        Me.numModBB.Name = "numModBB"
        Me.numModBB.Size = New System.Drawing.Size(80, 20)
        Me.numModBB.TabIndex = 1070
        Me.numModBB.DecimalPlaces = 2
        Me.numModBB.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModBB.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(216, 9)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(118, 13)
        Me.Label396.TabIndex = 1071
        Me.Label396.Text = "ModSO"
        '
        'numModSO
        '
        Me.numModSO.Location = New System.Drawing.Point(336, 6)
        Me.numModSO.Name = "numModSO"
        Me.numModSO.Size = New System.Drawing.Size(80, 20)
        Me.numModSO.TabIndex = 1072
        Me.numModSO.DecimalPlaces = 2
        Me.numModSO.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModSO.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(426, 9)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(118, 13)
        Me.Label397.TabIndex = 1073
        Me.Label397.Text = "ModHB"
        '
        'numModHB
        '
        Me.numModHB.Location = New System.Drawing.Point(546, 6)
        Me.numModHB.Name = "numModHB"
        Me.numModHB.Size = New System.Drawing.Size(80, 20)
        Me.numModHB.TabIndex = 1074
        Me.numModHB.DecimalPlaces = 2
        Me.numModHB.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModHB.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label398
        '
        Me.Label398.AutoSize = True
        Me.Label398.Location = New System.Drawing.Point(6, 35)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(118, 13)
        Me.Label398.TabIndex = 1075
        Me.Label398.Text = "ModWP"
        '
        'numModWP
        '
        Me.numModWP.Location = New System.Drawing.Point(126, 32)
        Me.numModWP.Name = "numModWP"
        Me.numModWP.Size = New System.Drawing.Size(80, 20)
        Me.numModWP.TabIndex = 1076
        Me.numModWP.DecimalPlaces = 2
        Me.numModWP.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModWP.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label399
        '
        Me.Label399.AutoSize = True
        Me.Label399.Location = New System.Drawing.Point(216, 35)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(118, 13)
        Me.Label399.TabIndex = 1077
        Me.Label399.Text = "ModBK"
        '
        'numModBK
        '
        Me.numModBK.Location = New System.Drawing.Point(336, 32)
        Me.numModBK.Name = "numModBK"
        Me.numModBK.Size = New System.Drawing.Size(80, 20)
        Me.numModBK.TabIndex = 1078
        Me.numModBK.DecimalPlaces = 2
        Me.numModBK.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModBK.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.Location = New System.Drawing.Point(426, 35)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(118, 13)
        Me.Label400.TabIndex = 1079
        Me.Label400.Text = "ModDO"
        '
        'numModDO
        '
        Me.numModDO.Location = New System.Drawing.Point(546, 32)
        Me.numModDO.Name = "numModDO"
        Me.numModDO.Size = New System.Drawing.Size(80, 20)
        Me.numModDO.TabIndex = 1080
        Me.numModDO.DecimalPlaces = 2
        Me.numModDO.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModDO.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.Location = New System.Drawing.Point(6, 61)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(118, 13)
        Me.Label401.TabIndex = 1081
        Me.Label401.Text = "ModTR"
        '
        'numModTR
        '
        Me.numModTR.Location = New System.Drawing.Point(126, 58)
        Me.numModTR.Name = "numModTR"
        Me.numModTR.Size = New System.Drawing.Size(80, 20)
        Me.numModTR.TabIndex = 1082
        Me.numModTR.DecimalPlaces = 2
        Me.numModTR.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModTR.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.Location = New System.Drawing.Point(216, 61)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(118, 13)
        Me.Label402.TabIndex = 1083
        Me.Label402.Text = "ModHR"
        '
        'numModHR
        '
        Me.numModHR.Location = New System.Drawing.Point(336, 58)
        Me.numModHR.Name = "numModHR"
        Me.numModHR.Size = New System.Drawing.Size(80, 20)
        Me.numModHR.TabIndex = 1084
        Me.numModHR.DecimalPlaces = 2
        Me.numModHR.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModHR.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'btnSaveMods
        '
        Me.btnSaveMods.Location = New System.Drawing.Point(426, 58)
        Me.btnSaveMods.Name = "btnSaveMods"
        Me.btnSaveMods.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveMods.TabIndex = 1085
        Me.btnSaveMods.Text = "Save Modifiers"
        '
        'Label403
        '
        Me.Label403.AutoSize = True
        Me.Label403.Location = New System.Drawing.Point(6, 87)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(118, 13)
        Me.Label403.TabIndex = 1086
        Me.Label403.Text = "ModPB"
        '
        'numModPB
        '
        Me.numModPB.Location = New System.Drawing.Point(126, 84)
        Me.numModPB.Name = "numModPB"
        Me.numModPB.Size = New System.Drawing.Size(80, 20)
        Me.numModPB.TabIndex = 1087
        Me.numModPB.DecimalPlaces = 2
        Me.numModPB.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModPB.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label404
        '
        Me.Label404.AutoSize = True
        Me.Label404.Location = New System.Drawing.Point(216, 87)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(118, 13)
        Me.Label404.TabIndex = 1088
        Me.Label404.Text = "ModErr"
        '
        'numModErr
        '
        Me.numModErr.Location = New System.Drawing.Point(336, 84)
        Me.numModErr.Name = "numModErr"
        Me.numModErr.Size = New System.Drawing.Size(80, 20)
        Me.numModErr.TabIndex = 1089
        Me.numModErr.DecimalPlaces = 2
        Me.numModErr.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModErr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Location = New System.Drawing.Point(426, 87)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(118, 13)
        Me.Label405.TabIndex = 1090
        Me.Label405.Text = "ModSI"
        '
        'numModSI
        '
        Me.numModSI.Location = New System.Drawing.Point(546, 84)
        Me.numModSI.Name = "numModSI"
        Me.numModSI.Size = New System.Drawing.Size(80, 20)
        Me.numModSI.TabIndex = 1091
        Me.numModSI.DecimalPlaces = 2
        Me.numModSI.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModSI.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label406
        '
        Me.Label406.AutoSize = True
        Me.Label406.Location = New System.Drawing.Point(6, 113)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(118, 13)
        Me.Label406.TabIndex = 1092
        Me.Label406.Text = "ModSB"
        '
        'numModSB
        '
        Me.numModSB.Location = New System.Drawing.Point(126, 110)
        Me.numModSB.Name = "numModSB"
        Me.numModSB.Size = New System.Drawing.Size(80, 20)
        Me.numModSB.TabIndex = 1093
        Me.numModSB.DecimalPlaces = 2
        Me.numModSB.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModSB.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Location = New System.Drawing.Point(216, 113)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(118, 13)
        Me.Label407.TabIndex = 1094
        Me.Label407.Text = "ModGIDP"
        '
        'numModGIDP
        '
        Me.numModGIDP.Location = New System.Drawing.Point(336, 110)
        Me.numModGIDP.Name = "numModGIDP"
        Me.numModGIDP.Size = New System.Drawing.Size(80, 20)
        Me.numModGIDP.TabIndex = 1095
        Me.numModGIDP.DecimalPlaces = 2
        Me.numModGIDP.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModGIDP.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Location = New System.Drawing.Point(426, 113)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(118, 13)
        Me.Label408.TabIndex = 1096
        Me.Label408.Text = "ModSF"
        '
        'numModSF
        '
        Me.numModSF.Location = New System.Drawing.Point(546, 110)
        Me.numModSF.Name = "numModSF"
        Me.numModSF.Size = New System.Drawing.Size(80, 20)
        Me.numModSF.TabIndex = 1097
        Me.numModSF.DecimalPlaces = 2
        Me.numModSF.Increment = New Decimal(New Integer() {5, 0, 0, 131072})
        Me.numModSF.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.Location = New System.Drawing.Point(6, 139)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(118, 13)
        Me.Label409.TabIndex = 1098
        Me.Label409.Text = "Mod00Cnt"
        '
        'numMod00Cnt
        '
        Me.numMod00Cnt.Location = New System.Drawing.Point(126, 136)
        Me.numMod00Cnt.Name = "numMod00Cnt"
        Me.numMod00Cnt.Size = New System.Drawing.Size(80, 20)
        Me.numMod00Cnt.TabIndex = 1099
        Me.numMod00Cnt.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
    End Sub

End Class
