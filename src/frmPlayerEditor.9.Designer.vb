Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart9()
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.btnSaveNotes)
        Me.TabPage10.Controls.Add(Me.txtNotes)
        Me.TabPage10.Controls.Add(Me.btnImportNotes)
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(680, 560)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Notes"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'btnSaveNotes
        '
        Me.btnSaveNotes.Location = New System.Drawing.Point(6, 6)
        Me.btnSaveNotes.Name = "btnSaveNotes"
        Me.btnSaveNotes.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveNotes.TabIndex = 946
        Me.btnSaveNotes.Text = "Save Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(6, 32)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(640, 180)
        Me.txtNotes.TabIndex = 947
        Me.txtNotes.Multiline = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'btnImportNotes
        '
        Me.btnImportNotes.Location = New System.Drawing.Point(6, 218)
        Me.btnImportNotes.Name = "btnImportNotes"
        Me.btnImportNotes.Size = New System.Drawing.Size(195, 24)
        Me.btnImportNotes.TabIndex = 948
        Me.btnImportNotes.Text = "Import Notes"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label345)
        Me.TabPage11.Controls.Add(Me.Label346)
        Me.TabPage11.Controls.Add(Me.Label347)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL1)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR1)
        Me.TabPage11.Controls.Add(Me.Label348)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL2)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR2)
        Me.TabPage11.Controls.Add(Me.Label349)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL3)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR3)
        Me.TabPage11.Controls.Add(Me.Label350)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL4)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR4)
        Me.TabPage11.Controls.Add(Me.Label351)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL5)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR5)
        Me.TabPage11.Controls.Add(Me.Label352)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL6)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR6)
        Me.TabPage11.Controls.Add(Me.Label353)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL7)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR7)
        Me.TabPage11.Controls.Add(Me.Label354)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL8)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR8)
        Me.TabPage11.Controls.Add(Me.Label355)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotL9)
        Me.TabPage11.Controls.Add(Me.txtLineupSlotR9)
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(680, 560)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Lineup Slots"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(50, 9)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(77, 13)
        Me.Label345.TabIndex = 949
        Me.Label345.Text = "LineupSlotL"
        '
        'Label346
        '
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(131, 9)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(77, 13)
        Me.Label346.TabIndex = 950
        Me.Label346.Text = "LineupSlotR"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Location = New System.Drawing.Point(6, 29)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(40, 13)
        Me.Label347.TabIndex = 951
        Me.Label347.Text = "1"
        '
        'txtLineupSlotL1
        '
        Me.txtLineupSlotL1.Location = New System.Drawing.Point(50, 26)
        Me.txtLineupSlotL1.Name = "txtLineupSlotL1"
        Me.txtLineupSlotL1.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL1.TabIndex = 952
        '
        'txtLineupSlotR1
        '
        Me.txtLineupSlotR1.Location = New System.Drawing.Point(131, 26)
        Me.txtLineupSlotR1.Name = "txtLineupSlotR1"
        Me.txtLineupSlotR1.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR1.TabIndex = 953
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(6, 53)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(40, 13)
        Me.Label348.TabIndex = 954
        Me.Label348.Text = "2"
        '
        'txtLineupSlotL2
        '
        Me.txtLineupSlotL2.Location = New System.Drawing.Point(50, 50)
        Me.txtLineupSlotL2.Name = "txtLineupSlotL2"
        Me.txtLineupSlotL2.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL2.TabIndex = 955
        '
        'txtLineupSlotR2
        '
        Me.txtLineupSlotR2.Location = New System.Drawing.Point(131, 50)
        Me.txtLineupSlotR2.Name = "txtLineupSlotR2"
        Me.txtLineupSlotR2.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR2.TabIndex = 956
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(6, 77)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(40, 13)
        Me.Label349.TabIndex = 957
        Me.Label349.Text = "3"
        '
        'txtLineupSlotL3
        '
        Me.txtLineupSlotL3.Location = New System.Drawing.Point(50, 74)
        Me.txtLineupSlotL3.Name = "txtLineupSlotL3"
        Me.txtLineupSlotL3.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL3.TabIndex = 958
        '
        'txtLineupSlotR3
        '
        Me.txtLineupSlotR3.Location = New System.Drawing.Point(131, 74)
        Me.txtLineupSlotR3.Name = "txtLineupSlotR3"
        Me.txtLineupSlotR3.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR3.TabIndex = 959
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(6, 101)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(40, 13)
        Me.Label350.TabIndex = 960
        Me.Label350.Text = "4"
        '
        'txtLineupSlotL4
        '
        Me.txtLineupSlotL4.Location = New System.Drawing.Point(50, 98)
        Me.txtLineupSlotL4.Name = "txtLineupSlotL4"
        Me.txtLineupSlotL4.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL4.TabIndex = 961
        '
        'txtLineupSlotR4
        '
        Me.txtLineupSlotR4.Location = New System.Drawing.Point(131, 98)
        Me.txtLineupSlotR4.Name = "txtLineupSlotR4"
        Me.txtLineupSlotR4.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR4.TabIndex = 962
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(6, 125)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(40, 13)
        Me.Label351.TabIndex = 963
        Me.Label351.Text = "5"
        '
        'txtLineupSlotL5
        '
        Me.txtLineupSlotL5.Location = New System.Drawing.Point(50, 122)
        Me.txtLineupSlotL5.Name = "txtLineupSlotL5"
        Me.txtLineupSlotL5.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL5.TabIndex = 964
        '
        'txtLineupSlotR5
        '
        Me.txtLineupSlotR5.Location = New System.Drawing.Point(131, 122)
        Me.txtLineupSlotR5.Name = "txtLineupSlotR5"
        Me.txtLineupSlotR5.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR5.TabIndex = 965
        '
        'Label352
        '
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(6, 149)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(40, 13)
        Me.Label352.TabIndex = 966
        Me.Label352.Text = "6"
        '
        'txtLineupSlotL6
        '
        Me.txtLineupSlotL6.Location = New System.Drawing.Point(50, 146)
        Me.txtLineupSlotL6.Name = "txtLineupSlotL6"
        Me.txtLineupSlotL6.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL6.TabIndex = 967
        '
        'txtLineupSlotR6
        '
        Me.txtLineupSlotR6.Location = New System.Drawing.Point(131, 146)
        Me.txtLineupSlotR6.Name = "txtLineupSlotR6"
        Me.txtLineupSlotR6.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR6.TabIndex = 968
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(6, 173)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(40, 13)
        Me.Label353.TabIndex = 969
        Me.Label353.Text = "7"
        '
        'txtLineupSlotL7
        '
        Me.txtLineupSlotL7.Location = New System.Drawing.Point(50, 170)
        Me.txtLineupSlotL7.Name = "txtLineupSlotL7"
        Me.txtLineupSlotL7.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL7.TabIndex = 970
        '
        'txtLineupSlotR7
        '
        Me.txtLineupSlotR7.Location = New System.Drawing.Point(131, 170)
        Me.txtLineupSlotR7.Name = "txtLineupSlotR7"
        Me.txtLineupSlotR7.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR7.TabIndex = 971
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(6, 197)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(40, 13)
        Me.Label354.TabIndex = 972
        Me.Label354.Text = "8"
        '
        'txtLineupSlotL8
        '
        Me.txtLineupSlotL8.Location = New System.Drawing.Point(50, 194)
        Me.txtLineupSlotL8.Name = "txtLineupSlotL8"
        Me.txtLineupSlotL8.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL8.TabIndex = 973
        '
        'txtLineupSlotR8
        '
        Me.txtLineupSlotR8.Location = New System.Drawing.Point(131, 194)
        Me.txtLineupSlotR8.Name = "txtLineupSlotR8"
        Me.txtLineupSlotR8.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR8.TabIndex = 974
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(6, 221)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(40, 13)
        Me.Label355.TabIndex = 975
        Me.Label355.Text = "9"
        '
        'txtLineupSlotL9
        '
        Me.txtLineupSlotL9.Location = New System.Drawing.Point(50, 218)
        Me.txtLineupSlotL9.Name = "txtLineupSlotL9"
        Me.txtLineupSlotL9.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotL9.TabIndex = 976
        '
        'txtLineupSlotR9
        '
        Me.txtLineupSlotR9.Location = New System.Drawing.Point(131, 218)
        Me.txtLineupSlotR9.Name = "txtLineupSlotR9"
        Me.txtLineupSlotR9.Size = New System.Drawing.Size(77, 20)
        Me.txtLineupSlotR9.TabIndex = 977
        '
        'TabPage12
        '
        Me.TabPage12.AutoScroll = True
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(680, 560)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "Survey"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.chkTangoShowImport)
        Me.TabPage13.Controls.Add(Me.GroupBox4)
        Me.TabPage13.AutoScroll = True
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(680, 560)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "Tango"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label356)
        Me.GroupBox4.Controls.Add(Me.txtTangoBallots)
        Me.GroupBox4.Controls.Add(Me.Label357)
        Me.GroupBox4.Controls.Add(Me.txtTangoRun)
        Me.GroupBox4.Controls.Add(Me.Label358)
        Me.GroupBox4.Controls.Add(Me.txtTangoOverallArm)
        Me.GroupBox4.Controls.Add(Me.Label359)
        Me.GroupBox4.Controls.Add(Me.txtTangoOverallRange)
        Me.GroupBox4.Controls.Add(Me.Label360)
        Me.GroupBox4.Controls.Add(Me.txtTangoAccuracy)
        Me.GroupBox4.Controls.Add(Me.Label361)
        Me.GroupBox4.Controls.Add(Me.txtTangoStrength)
        Me.GroupBox4.Controls.Add(Me.Label362)
        Me.GroupBox4.Controls.Add(Me.txtTangoRelease)
        Me.GroupBox4.Controls.Add(Me.Label363)
        Me.GroupBox4.Controls.Add(Me.txtTangoHands)
        Me.GroupBox4.Controls.Add(Me.Label364)
        Me.GroupBox4.Controls.Add(Me.txtTangoSpeed)
        Me.GroupBox4.Controls.Add(Me.Label365)
        Me.GroupBox4.Controls.Add(Me.txtTangoFirstStep)
        Me.GroupBox4.Controls.Add(Me.Label366)
        Me.GroupBox4.Controls.Add(Me.txtTangoInstincts)
        Me.GroupBox4.Controls.Add(Me.Label367)
        Me.GroupBox4.Controls.Add(Me.txtTangoPos)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 32)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(650, 120)
        Me.GroupBox4.TabIndex = 1003
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Tango"
        '
        'chkTangoShowImport
        '
        Me.chkTangoShowImport.AutoSize = True
        Me.chkTangoShowImport.Location = New System.Drawing.Point(6, 8)
        Me.chkTangoShowImport.Name = "chkTangoShowImport"
        Me.chkTangoShowImport.Size = New System.Drawing.Size(195, 17)
        Me.chkTangoShowImport.TabIndex = 978
        Me.chkTangoShowImport.Text = "Show Import Season"
        '
        'Label356
        '
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(6, 23)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(118, 13)
        Me.Label356.TabIndex = 979
        Me.Label356.Text = "TangoBallots"
        '
        'txtTangoBallots
        '
        Me.txtTangoBallots.Location = New System.Drawing.Point(126, 20)
        Me.txtTangoBallots.Name = "txtTangoBallots"
        Me.txtTangoBallots.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoBallots.TabIndex = 980
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(216, 23)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(118, 13)
        Me.Label357.TabIndex = 981
        Me.Label357.Text = "TangoRun"
        '
        'txtTangoRun
        '
        Me.txtTangoRun.Location = New System.Drawing.Point(336, 20)
        Me.txtTangoRun.Name = "txtTangoRun"
        Me.txtTangoRun.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoRun.TabIndex = 982
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(426, 23)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(118, 13)
        Me.Label358.TabIndex = 983
        Me.Label358.Text = "TangoOverallArm"
        '
        'txtTangoOverallArm
        '
        Me.txtTangoOverallArm.Location = New System.Drawing.Point(546, 20)
        Me.txtTangoOverallArm.Name = "txtTangoOverallArm"
        Me.txtTangoOverallArm.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoOverallArm.TabIndex = 984
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(6, 49)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(118, 13)
        Me.Label359.TabIndex = 985
        Me.Label359.Text = "TangoOverallRange"
        '
        'txtTangoOverallRange
        '
        Me.txtTangoOverallRange.Location = New System.Drawing.Point(126, 46)
        Me.txtTangoOverallRange.Name = "txtTangoOverallRange"
        Me.txtTangoOverallRange.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoOverallRange.TabIndex = 986
        '
        'Label360
        '
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(216, 49)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(118, 13)
        Me.Label360.TabIndex = 987
        Me.Label360.Text = "TangoAccuracy"
        '
        'txtTangoAccuracy
        '
        Me.txtTangoAccuracy.Location = New System.Drawing.Point(336, 46)
        Me.txtTangoAccuracy.Name = "txtTangoAccuracy"
        Me.txtTangoAccuracy.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoAccuracy.TabIndex = 988
        '
        'Label361
        '
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(426, 49)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(118, 13)
        Me.Label361.TabIndex = 989
        Me.Label361.Text = "TangoStrength"
        '
        'txtTangoStrength
        '
        Me.txtTangoStrength.Location = New System.Drawing.Point(546, 46)
        Me.txtTangoStrength.Name = "txtTangoStrength"
        Me.txtTangoStrength.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoStrength.TabIndex = 990
        '
        'Label362
        '
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(6, 75)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(118, 13)
        Me.Label362.TabIndex = 991
        Me.Label362.Text = "TangoRelease"
        '
        'txtTangoRelease
        '
        Me.txtTangoRelease.Location = New System.Drawing.Point(126, 72)
        Me.txtTangoRelease.Name = "txtTangoRelease"
        Me.txtTangoRelease.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoRelease.TabIndex = 992
        '
        'Label363
        '
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(216, 75)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(118, 13)
        Me.Label363.TabIndex = 993
        Me.Label363.Text = "TangoHands"
        '
        'txtTangoHands
        '
        Me.txtTangoHands.Location = New System.Drawing.Point(336, 72)
        Me.txtTangoHands.Name = "txtTangoHands"
        Me.txtTangoHands.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoHands.TabIndex = 994
        '
        'Label364
        '
        Me.Label364.AutoSize = True
        Me.Label364.Location = New System.Drawing.Point(426, 75)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(118, 13)
        Me.Label364.TabIndex = 995
        Me.Label364.Text = "TangoSpeed"
        '
        'txtTangoSpeed
        '
        Me.txtTangoSpeed.Location = New System.Drawing.Point(546, 72)
        Me.txtTangoSpeed.Name = "txtTangoSpeed"
        Me.txtTangoSpeed.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoSpeed.TabIndex = 996
        '
        'Label365
        '
        Me.Label365.AutoSize = True
        Me.Label365.Location = New System.Drawing.Point(6, 101)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(118, 13)
        Me.Label365.TabIndex = 997
        Me.Label365.Text = "TangoFirstStep"
        '
        'txtTangoFirstStep
        '
        Me.txtTangoFirstStep.Location = New System.Drawing.Point(126, 98)
        Me.txtTangoFirstStep.Name = "txtTangoFirstStep"
        Me.txtTangoFirstStep.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoFirstStep.TabIndex = 998
        '
        'Label366
        '
        Me.Label366.AutoSize = True
        Me.Label366.Location = New System.Drawing.Point(216, 101)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(118, 13)
        Me.Label366.TabIndex = 999
        Me.Label366.Text = "TangoInstincts"
        '
        'txtTangoInstincts
        '
        Me.txtTangoInstincts.Location = New System.Drawing.Point(336, 98)
        Me.txtTangoInstincts.Name = "txtTangoInstincts"
        Me.txtTangoInstincts.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoInstincts.TabIndex = 1000
        '
        'Label367
        '
        Me.Label367.AutoSize = True
        Me.Label367.Location = New System.Drawing.Point(426, 101)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(118, 13)
        Me.Label367.TabIndex = 1001
        Me.Label367.Text = "TangoPos"
        '
        'txtTangoPos
        '
        Me.txtTangoPos.Location = New System.Drawing.Point(546, 98)
        Me.txtTangoPos.Name = "txtTangoPos"
        Me.txtTangoPos.Size = New System.Drawing.Size(80, 20)
        Me.txtTangoPos.TabIndex = 1002
    End Sub

End Class
