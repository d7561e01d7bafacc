Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart8()
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label295)
        Me.TabPage8.Controls.Add(Me.txtFanGraphDPR)
        Me.TabPage8.Controls.Add(Me.Label296)
        Me.TabPage8.Controls.Add(Me.txtFanGraphTZL)
        Me.TabPage8.Controls.Add(Me.Label297)
        Me.TabPage8.Controls.Add(Me.txtFanGraphRPP)
        Me.TabPage8.Controls.Add(Me.Label298)
        Me.TabPage8.Controls.Add(Me.txtFanGraphFSR)
        Me.TabPage8.Controls.Add(Me.Label299)
        Me.TabPage8.Controls.Add(Me.txtFanGraphARM)
        Me.TabPage8.Controls.Add(Me.Label300)
        Me.TabPage8.Controls.Add(Me.txtFanGraphUZR)
        Me.TabPage8.Controls.Add(Me.btnFielding2B)
        Me.TabPage8.Controls.Add(Me.Label301)
        Me.TabPage8.Controls.Add(Me.txtFieldingCatcherBlocks)
        Me.TabPage8.Controls.Add(Me.Label302)
        Me.TabPage8.Controls.Add(Me.txtPkO)
        Me.TabPage8.Controls.Add(Me.Label303)
        Me.TabPage8.Controls.Add(Me.txtRange)
        Me.TabPage8.Controls.Add(Me.Label304)
        Me.TabPage8.Controls.Add(Me.txtLgRange)
        Me.TabPage8.Controls.Add(Me.btnCalculateRange)
        Me.TabPage8.Controls.Add(Me.Label305)
        Me.TabPage8.Controls.Add(Me.txtFielded)
        Me.TabPage8.Controls.Add(Me.Label306)
        Me.TabPage8.Controls.Add(Me.txtFieldedBallsHit)
        Me.TabPage8.Controls.Add(Me.Label307)
        Me.TabPage8.Controls.Add(Me.txtFieldedHits)
        Me.TabPage8.Controls.Add(Me.btnGenerateAllFielders)
        Me.TabPage8.Controls.Add(Me.btnFieldingLF)
        Me.TabPage8.Controls.Add(Me.btnFieldingCF)
        Me.TabPage8.Controls.Add(Me.btnFieldingRF)
        Me.TabPage8.Controls.Add(Me.btnFieldingSS)
        Me.TabPage8.Controls.Add(Me.btnFielding3B)
        Me.TabPage8.Controls.Add(Me.btnFielding1B)
        Me.TabPage8.Controls.Add(Me.btnFieldingC)
        Me.TabPage8.Controls.Add(Me.btnFieldingP)
        Me.TabPage8.Controls.Add(Me.btnSaveStatsF)
        Me.TabPage8.Controls.Add(Me.Label308)
        Me.TabPage8.Controls.Add(Me.cboPosition)
        Me.TabPage8.Controls.Add(Me.btnFielding)
        Me.TabPage8.Controls.Add(Me.btnClearFielding)
        Me.TabPage8.Controls.Add(Me.Label309)
        Me.TabPage8.Controls.Add(Me.txtFieldingGames)
        Me.TabPage8.Controls.Add(Me.Label310)
        Me.TabPage8.Controls.Add(Me.txtFieldingPO)
        Me.TabPage8.Controls.Add(Me.Label311)
        Me.TabPage8.Controls.Add(Me.txtFieldingA)
        Me.TabPage8.Controls.Add(Me.Label312)
        Me.TabPage8.Controls.Add(Me.txtFieldingBK)
        Me.TabPage8.Controls.Add(Me.Label313)
        Me.TabPage8.Controls.Add(Me.txtFieldingE)
        Me.TabPage8.Controls.Add(Me.Label314)
        Me.TabPage8.Controls.Add(Me.txtFieldingPB)
        Me.TabPage8.Controls.Add(Me.Label315)
        Me.TabPage8.Controls.Add(Me.txtFieldingDP)
        Me.TabPage8.Controls.Add(Me.Label316)
        Me.TabPage8.Controls.Add(Me.txtFieldingWP)
        Me.TabPage8.Controls.Add(Me.Label317)
        Me.TabPage8.Controls.Add(Me.txtCSB)
        Me.TabPage8.Controls.Add(Me.Label318)
        Me.TabPage8.Controls.Add(Me.txtCCS)
        Me.TabPage8.Controls.Add(Me.Label319)
        Me.TabPage8.Controls.Add(Me.txtFieldingInnings)
        Me.TabPage8.Controls.Add(Me.Label320)
        Me.TabPage8.Controls.Add(Me.txtCERA)
        Me.TabPage8.Controls.Add(Me.Label321)
        Me.TabPage8.Controls.Add(Me.txtFXBTopp)
        Me.TabPage8.Controls.Add(Me.Label322)
        Me.TabPage8.Controls.Add(Me.txtFXBT)
        Me.TabPage8.Controls.Add(Me.Label323)
        Me.TabPage8.Controls.Add(Me.txtWPPBOpp)
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(680, 560)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Fielding Stats"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(6, 9)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(118, 13)
        Me.Label295.TabIndex = 829
        Me.Label295.Text = "FanGraphDPR"
        '
        'txtFanGraphDPR
        '
        Me.txtFanGraphDPR.Location = New System.Drawing.Point(126, 6)
        Me.txtFanGraphDPR.Name = "txtFanGraphDPR"
        Me.txtFanGraphDPR.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphDPR.TabIndex = 830
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(216, 9)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(118, 13)
        Me.Label296.TabIndex = 831
        Me.Label296.Text = "FanGraphTZL"
        '
        'txtFanGraphTZL
        '
        Me.txtFanGraphTZL.Location = New System.Drawing.Point(336, 6)
        Me.txtFanGraphTZL.Name = "txtFanGraphTZL"
        Me.txtFanGraphTZL.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphTZL.TabIndex = 832
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(426, 9)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(118, 13)
        Me.Label297.TabIndex = 833
        Me.Label297.Text = "FanGraphRPP"
        '
        'txtFanGraphRPP
        '
        Me.txtFanGraphRPP.Location = New System.Drawing.Point(546, 6)
        Me.txtFanGraphRPP.Name = "txtFanGraphRPP"
        Me.txtFanGraphRPP.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphRPP.TabIndex = 834
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(6, 35)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(118, 13)
        Me.Label298.TabIndex = 835
        Me.Label298.Text = "FanGraphFSR"
        '
        'txtFanGraphFSR
        '
        Me.txtFanGraphFSR.Location = New System.Drawing.Point(126, 32)
        Me.txtFanGraphFSR.Name = "txtFanGraphFSR"
        Me.txtFanGraphFSR.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphFSR.TabIndex = 836
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(216, 35)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(118, 13)
        Me.Label299.TabIndex = 837
        Me.Label299.Text = "FanGraphARM"
        '
        'txtFanGraphARM
        '
        Me.txtFanGraphARM.Location = New System.Drawing.Point(336, 32)
        Me.txtFanGraphARM.Name = "txtFanGraphARM"
        Me.txtFanGraphARM.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphARM.TabIndex = 838
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(426, 35)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(118, 13)
        Me.Label300.TabIndex = 839
        Me.Label300.Text = "FanGraphUZR"
        '
        'txtFanGraphUZR
        '
        Me.txtFanGraphUZR.Location = New System.Drawing.Point(546, 32)
        Me.txtFanGraphUZR.Name = "txtFanGraphUZR"
        Me.txtFanGraphUZR.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphUZR.TabIndex = 840
        '
        'btnFielding2B
        '
        Me.btnFielding2B.Location = New System.Drawing.Point(6, 58)
        Me.btnFielding2B.Name = "btnFielding2B"
        Me.btnFielding2B.Size = New System.Drawing.Size(195, 24)
        Me.btnFielding2B.TabIndex = 841
        Me.btnFielding2B.Text = "2B"
        Me.btnFielding2B.Tag = "4"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(216, 61)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(118, 13)
        Me.Label301.TabIndex = 842
        Me.Label301.Text = "FieldingCatcherBlocks"
        '
        'txtFieldingCatcherBlocks
        '
        Me.txtFieldingCatcherBlocks.Location = New System.Drawing.Point(336, 58)
        Me.txtFieldingCatcherBlocks.Name = "txtFieldingCatcherBlocks"
        Me.txtFieldingCatcherBlocks.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingCatcherBlocks.TabIndex = 843
        '
        'Label302
        '
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(426, 61)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(118, 13)
        Me.Label302.TabIndex = 844
        Me.Label302.Text = "PkO"
        '
        'txtPkO
        '
        Me.txtPkO.Location = New System.Drawing.Point(546, 58)
        Me.txtPkO.Name = "txtPkO"
        Me.txtPkO.Size = New System.Drawing.Size(80, 20)
        Me.txtPkO.TabIndex = 845
        '
        'Label303
        '
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(6, 87)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(118, 13)
        Me.Label303.TabIndex = 846
        Me.Label303.Text = "Range"
        '
        'txtRange
        '
        Me.txtRange.Location = New System.Drawing.Point(126, 84)
        Me.txtRange.Name = "txtRange"
        Me.txtRange.Size = New System.Drawing.Size(80, 20)
        Me.txtRange.TabIndex = 847
        '
        'Label304
        '
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(216, 87)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(118, 13)
        Me.Label304.TabIndex = 848
        Me.Label304.Text = "LgRange"
        '
        'txtLgRange
        '
        Me.txtLgRange.Location = New System.Drawing.Point(336, 84)
        Me.txtLgRange.Name = "txtLgRange"
        Me.txtLgRange.Size = New System.Drawing.Size(80, 20)
        Me.txtLgRange.TabIndex = 849
        '
        'btnCalculateRange
        '
        Me.btnCalculateRange.Location = New System.Drawing.Point(426, 84)
        Me.btnCalculateRange.Name = "btnCalculateRange"
        Me.btnCalculateRange.Size = New System.Drawing.Size(195, 24)
        Me.btnCalculateRange.TabIndex = 850
        Me.btnCalculateRange.Text = "Calculate Ranges"
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(6, 113)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(118, 13)
        Me.Label305.TabIndex = 851
        Me.Label305.Text = "Fielded"
        '
        'txtFielded
        '
        Me.txtFielded.Location = New System.Drawing.Point(126, 110)
        Me.txtFielded.Name = "txtFielded"
        Me.txtFielded.Size = New System.Drawing.Size(80, 20)
        Me.txtFielded.TabIndex = 852
        '
        'Label306
        '
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(216, 113)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(118, 13)
        Me.Label306.TabIndex = 853
        Me.Label306.Text = "FieldedBallsHit"
        '
        'txtFieldedBallsHit
        '
        Me.txtFieldedBallsHit.Location = New System.Drawing.Point(336, 110)
        Me.txtFieldedBallsHit.Name = "txtFieldedBallsHit"
        Me.txtFieldedBallsHit.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldedBallsHit.TabIndex = 854
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(426, 113)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(118, 13)
        Me.Label307.TabIndex = 855
        Me.Label307.Text = "FieldedHits"
        '
        'txtFieldedHits
        '
        Me.txtFieldedHits.Location = New System.Drawing.Point(546, 110)
        Me.txtFieldedHits.Name = "txtFieldedHits"
        Me.txtFieldedHits.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldedHits.TabIndex = 856
        '
        'btnGenerateAllFielders
        '
        Me.btnGenerateAllFielders.Location = New System.Drawing.Point(6, 136)
        Me.btnGenerateAllFielders.Name = "btnGenerateAllFielders"
        Me.btnGenerateAllFielders.Size = New System.Drawing.Size(195, 24)
        Me.btnGenerateAllFielders.TabIndex = 857
        Me.btnGenerateAllFielders.Text = "Generate All Fielders"
        '
        'btnFieldingLF
        '
        Me.btnFieldingLF.Location = New System.Drawing.Point(216, 136)
        Me.btnFieldingLF.Name = "btnFieldingLF"
        Me.btnFieldingLF.Size = New System.Drawing.Size(195, 24)
        Me.btnFieldingLF.TabIndex = 858
        Me.btnFieldingLF.Text = "LF"
        Me.btnFieldingLF.Tag = "7"
        '
        'btnFieldingCF
        '
        Me.btnFieldingCF.Location = New System.Drawing.Point(426, 136)
        Me.btnFieldingCF.Name = "btnFieldingCF"
        Me.btnFieldingCF.Size = New System.Drawing.Size(195, 24)
        Me.btnFieldingCF.TabIndex = 859
        Me.btnFieldingCF.Text = "CF"
        Me.btnFieldingCF.Tag = "8"
        '
        'btnFieldingRF
        '
        Me.btnFieldingRF.Location = New System.Drawing.Point(6, 162)
        Me.btnFieldingRF.Name = "btnFieldingRF"
        Me.btnFieldingRF.Size = New System.Drawing.Size(195, 24)
        Me.btnFieldingRF.TabIndex = 860
        Me.btnFieldingRF.Text = "RF"
        Me.btnFieldingRF.Tag = "9"
        '
        'btnFieldingSS
        '
        Me.btnFieldingSS.Location = New System.Drawing.Point(216, 162)
        Me.btnFieldingSS.Name = "btnFieldingSS"
        Me.btnFieldingSS.Size = New System.Drawing.Size(195, 24)
        Me.btnFieldingSS.TabIndex = 861
        Me.btnFieldingSS.Text = "SS"
        Me.btnFieldingSS.Tag = "6"
        '
        'btnFielding3B
        '
        Me.btnFielding3B.Location = New System.Drawing.Point(426, 162)
        Me.btnFielding3B.Name = "btnFielding3B"
        Me.btnFielding3B.Size = New System.Drawing.Size(195, 24)
        Me.btnFielding3B.TabIndex = 862
        Me.btnFielding3B.Text = "3B"
        Me.btnFielding3B.Tag = "5"
        '
        'btnFielding1B
        '
        Me.btnFielding1B.Location = New System.Drawing.Point(6, 188)
        Me.btnFielding1B.Name = "btnFielding1B"
        Me.btnFielding1B.Size = New System.Drawing.Size(195, 24)
        Me.btnFielding1B.TabIndex = 863
        Me.btnFielding1B.Text = "1B"
        Me.btnFielding1B.Tag = "3"
        '
        'btnFieldingC
        '
        Me.btnFieldingC.Location = New System.Drawing.Point(216, 188)
        Me.btnFieldingC.Name = "btnFieldingC"
        Me.btnFieldingC.Size = New System.Drawing.Size(195, 24)
        Me.btnFieldingC.TabIndex = 864
        Me.btnFieldingC.Text = "C"
        Me.btnFieldingC.Tag = "2"
        '
        'btnFieldingP
        '
        Me.btnFieldingP.Location = New System.Drawing.Point(426, 188)
        Me.btnFieldingP.Name = "btnFieldingP"
        Me.btnFieldingP.Size = New System.Drawing.Size(195, 24)
        Me.btnFieldingP.TabIndex = 865
        Me.btnFieldingP.Text = "P"
        Me.btnFieldingP.Tag = "1"
        '
        'btnSaveStatsF
        '
        Me.btnSaveStatsF.Location = New System.Drawing.Point(6, 214)
        Me.btnSaveStatsF.Name = "btnSaveStatsF"
        Me.btnSaveStatsF.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveStatsF.TabIndex = 866
        Me.btnSaveStatsF.Text = "Save Fielding Stats"
        '
        'Label308
        '
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(216, 217)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(118, 13)
        Me.Label308.TabIndex = 867
        Me.Label308.Text = "Position"
        '
        'cboPosition
        '
        Me.cboPosition.Location = New System.Drawing.Point(336, 214)
        Me.cboPosition.Name = "cboPosition"
        Me.cboPosition.Size = New System.Drawing.Size(80, 21)
        Me.cboPosition.TabIndex = 868
        Me.cboPosition.Items.AddRange(New Object() {"P", "C", "1B", "2B", "3B", "SS", "LF", "CF", "RF"})
        '
        'btnFielding
        '
        Me.btnFielding.Location = New System.Drawing.Point(426, 214)
        Me.btnFielding.Name = "btnFielding"
        Me.btnFielding.Size = New System.Drawing.Size(195, 24)
        Me.btnFielding.TabIndex = 869
        Me.btnFielding.Text = "Generate Fielder"
        '
        'btnClearFielding
        '
        Me.btnClearFielding.Location = New System.Drawing.Point(6, 240)
        Me.btnClearFielding.Name = "btnClearFielding"
        Me.btnClearFielding.Size = New System.Drawing.Size(195, 24)
        Me.btnClearFielding.TabIndex = 870
        Me.btnClearFielding.Text = "Clear"
        '
        'Label309
        '
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(216, 243)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(118, 13)
        Me.Label309.TabIndex = 871
        Me.Label309.Text = "FieldingGames"
        '
        'txtFieldingGames
        '
        Me.txtFieldingGames.Location = New System.Drawing.Point(336, 240)
        Me.txtFieldingGames.Name = "txtFieldingGames"
        Me.txtFieldingGames.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingGames.TabIndex = 872
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(426, 243)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(118, 13)
        Me.Label310.TabIndex = 873
        Me.Label310.Text = "FieldingPO"
        '
        'txtFieldingPO
        '
        Me.txtFieldingPO.Location = New System.Drawing.Point(546, 240)
        Me.txtFieldingPO.Name = "txtFieldingPO"
        Me.txtFieldingPO.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingPO.TabIndex = 874
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(6, 269)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(118, 13)
        Me.Label311.TabIndex = 875
        Me.Label311.Text = "FieldingA"
        '
        'txtFieldingA
        '
        Me.txtFieldingA.Location = New System.Drawing.Point(126, 266)
        Me.txtFieldingA.Name = "txtFieldingA"
        Me.txtFieldingA.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingA.TabIndex = 876
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(216, 269)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(118, 13)
        Me.Label312.TabIndex = 877
        Me.Label312.Text = "FieldingBK"
        '
        'txtFieldingBK
        '
        Me.txtFieldingBK.Location = New System.Drawing.Point(336, 266)
        Me.txtFieldingBK.Name = "txtFieldingBK"
        Me.txtFieldingBK.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingBK.TabIndex = 878
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(426, 269)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(118, 13)
        Me.Label313.TabIndex = 879
        Me.Label313.Text = "FieldingE"
        '
        'txtFieldingE
        '
        Me.txtFieldingE.Location = New System.Drawing.Point(546, 266)
        Me.txtFieldingE.Name = "txtFieldingE"
        Me.txtFieldingE.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingE.TabIndex = 880
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(6, 295)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(118, 13)
        Me.Label314.TabIndex = 881
        Me.Label314.Text = "FieldingPB"
        '
        'txtFieldingPB
        '
        Me.txtFieldingPB.Location = New System.Drawing.Point(126, 292)
        Me.txtFieldingPB.Name = "txtFieldingPB"
        Me.txtFieldingPB.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingPB.TabIndex = 882
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(216, 295)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(118, 13)
        Me.Label315.TabIndex = 883
        Me.Label315.Text = "FieldingDP"
        '
        'txtFieldingDP
        '
        Me.txtFieldingDP.Location = New System.Drawing.Point(336, 292)
        Me.txtFieldingDP.Name = "txtFieldingDP"
        Me.txtFieldingDP.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingDP.TabIndex = 884
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(426, 295)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(118, 13)
        Me.Label316.TabIndex = 885
        Me.Label316.Text = "FieldingWP"
        '
        'txtFieldingWP
        '
        Me.txtFieldingWP.Location = New System.Drawing.Point(546, 292)
        Me.txtFieldingWP.Name = "txtFieldingWP"
        Me.txtFieldingWP.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingWP.TabIndex = 886
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(6, 321)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(118, 13)
        Me.Label317.TabIndex = 887
        Me.Label317.Text = "CSB"
        '
        'txtCSB
        '
        Me.txtCSB.Location = New System.Drawing.Point(126, 318)
        Me.txtCSB.Name = "txtCSB"
        Me.txtCSB.Size = New System.Drawing.Size(80, 20)
        Me.txtCSB.TabIndex = 888
        '
        'Label318
        '
        Me.Label318.AutoSize = True
        Me.Label318.Location = New System.Drawing.Point(216, 321)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(118, 13)
        Me.Label318.TabIndex = 889
        Me.Label318.Text = "CCS"
        '
        'txtCCS
        '
        Me.txtCCS.Location = New System.Drawing.Point(336, 318)
        Me.txtCCS.Name = "txtCCS"
        Me.txtCCS.Size = New System.Drawing.Size(80, 20)
        Me.txtCCS.TabIndex = 890
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(426, 321)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(118, 13)
        Me.Label319.TabIndex = 891
        Me.Label319.Text = "FieldingInnings"
        '
        'txtFieldingInnings
        '
        Me.txtFieldingInnings.Location = New System.Drawing.Point(546, 318)
        Me.txtFieldingInnings.Name = "txtFieldingInnings"
        Me.txtFieldingInnings.Size = New System.Drawing.Size(80, 20)
        Me.txtFieldingInnings.TabIndex = 892
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(6, 347)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(118, 13)
        Me.Label320.TabIndex = 893
        Me.Label320.Text = "CERA"
        '
        'txtCERA
        '
        Me.txtCERA.Location = New System.Drawing.Point(126, 344)
        Me.txtCERA.Name = "txtCERA"
        Me.txtCERA.Size = New System.Drawing.Size(80, 20)
        Me.txtCERA.TabIndex = 894
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(216, 347)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(118, 13)
        Me.Label321.TabIndex = 895
        Me.Label321.Text = "FXBTopp"
        '
        'txtFXBTopp
        '
        Me.txtFXBTopp.Location = New System.Drawing.Point(336, 344)
        Me.txtFXBTopp.Name = "txtFXBTopp"
        Me.txtFXBTopp.Size = New System.Drawing.Size(80, 20)
        Me.txtFXBTopp.TabIndex = 896
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(426, 347)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(118, 13)
        Me.Label322.TabIndex = 897
        Me.Label322.Text = "FXBT"
        '
        'txtFXBT
        '
        Me.txtFXBT.Location = New System.Drawing.Point(546, 344)
        Me.txtFXBT.Name = "txtFXBT"
        Me.txtFXBT.Size = New System.Drawing.Size(80, 20)
        Me.txtFXBT.TabIndex = 898
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(6, 373)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(118, 13)
        Me.Label323.TabIndex = 899
        Me.Label323.Text = "WPPBOpp"
        '
        'txtWPPBOpp
        '
        Me.txtWPPBOpp.Location = New System.Drawing.Point(126, 370)
        Me.txtWPPBOpp.Name = "txtWPPBOpp"
        Me.txtWPPBOpp.Size = New System.Drawing.Size(80, 20)
        Me.txtWPPBOpp.TabIndex = 900
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label324)
        Me.TabPage9.Controls.Add(Me.txtLgInnings)
        Me.TabPage9.Controls.Add(Me.btnCalculateLgAvgs)
        Me.TabPage9.Controls.Add(Me.Label325)
        Me.TabPage9.Controls.Add(Me.txtLgLeague)
        Me.TabPage9.Controls.Add(Me.Label326)
        Me.TabPage9.Controls.Add(Me.txtLgAB)
        Me.TabPage9.Controls.Add(Me.Label327)
        Me.TabPage9.Controls.Add(Me.txtLgGms)
        Me.TabPage9.Controls.Add(Me.Label328)
        Me.TabPage9.Controls.Add(Me.txtLgERAs)
        Me.TabPage9.Controls.Add(Me.Label329)
        Me.TabPage9.Controls.Add(Me.txtLgHits)
        Me.TabPage9.Controls.Add(Me.Label330)
        Me.TabPage9.Controls.Add(Me.txtLgDoubles)
        Me.TabPage9.Controls.Add(Me.Label331)
        Me.TabPage9.Controls.Add(Me.txtLgTriples)
        Me.TabPage9.Controls.Add(Me.Label332)
        Me.TabPage9.Controls.Add(Me.txtLgHomeruns)
        Me.TabPage9.Controls.Add(Me.Label333)
        Me.TabPage9.Controls.Add(Me.txtLgRBI)
        Me.TabPage9.Controls.Add(Me.Label334)
        Me.TabPage9.Controls.Add(Me.txtLgBB)
        Me.TabPage9.Controls.Add(Me.Label335)
        Me.TabPage9.Controls.Add(Me.txtLgK)
        Me.TabPage9.Controls.Add(Me.Label336)
        Me.TabPage9.Controls.Add(Me.txtLgRuns)
        Me.TabPage9.Controls.Add(Me.Label337)
        Me.TabPage9.Controls.Add(Me.txtLgIBB)
        Me.TabPage9.Controls.Add(Me.Label338)
        Me.TabPage9.Controls.Add(Me.txtLgHBP)
        Me.TabPage9.Controls.Add(Me.Label339)
        Me.TabPage9.Controls.Add(Me.txtLgSH)
        Me.TabPage9.Controls.Add(Me.Label340)
        Me.TabPage9.Controls.Add(Me.txtLgSF)
        Me.TabPage9.Controls.Add(Me.Label341)
        Me.TabPage9.Controls.Add(Me.txtLgSB)
        Me.TabPage9.Controls.Add(Me.Label342)
        Me.TabPage9.Controls.Add(Me.txtLgCS)
        Me.TabPage9.Controls.Add(Me.Label343)
        Me.TabPage9.Controls.Add(Me.txtLgGDP)
        Me.TabPage9.Controls.Add(Me.Label344)
        Me.TabPage9.Controls.Add(Me.txtLgGmsPerSeason)
        Me.TabPage9.Controls.Add(Me.btnFillLeague)
        Me.TabPage9.Controls.Add(Me.btnSaveStatsLeague)
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(680, 560)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "League"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(6, 9)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(118, 13)
        Me.Label324.TabIndex = 901
        Me.Label324.Text = "LgInnings"
        '
        'txtLgInnings
        '
        Me.txtLgInnings.Location = New System.Drawing.Point(126, 6)
        Me.txtLgInnings.Name = "txtLgInnings"
        Me.txtLgInnings.Size = New System.Drawing.Size(80, 20)
        Me.txtLgInnings.TabIndex = 902
        '
        'btnCalculateLgAvgs
        '
        Me.btnCalculateLgAvgs.Location = New System.Drawing.Point(216, 6)
        Me.btnCalculateLgAvgs.Name = "btnCalculateLgAvgs"
        Me.btnCalculateLgAvgs.Size = New System.Drawing.Size(195, 24)
        Me.btnCalculateLgAvgs.TabIndex = 903
        Me.btnCalculateLgAvgs.Text = "Calculate League Averages"
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(426, 9)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(118, 13)
        Me.Label325.TabIndex = 904
        Me.Label325.Text = "LgLeague"
        '
        'txtLgLeague
        '
        Me.txtLgLeague.Location = New System.Drawing.Point(546, 6)
        Me.txtLgLeague.Name = "txtLgLeague"
        Me.txtLgLeague.Size = New System.Drawing.Size(80, 20)
        Me.txtLgLeague.TabIndex = 905
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(6, 35)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(118, 13)
        Me.Label326.TabIndex = 906
        Me.Label326.Text = "LgAB"
        '
        'txtLgAB
        '
        Me.txtLgAB.Location = New System.Drawing.Point(126, 32)
        Me.txtLgAB.Name = "txtLgAB"
        Me.txtLgAB.Size = New System.Drawing.Size(80, 20)
        Me.txtLgAB.TabIndex = 907
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(216, 35)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(118, 13)
        Me.Label327.TabIndex = 908
        Me.Label327.Text = "LgGms"
        '
        'txtLgGms
        '
        Me.txtLgGms.Location = New System.Drawing.Point(336, 32)
        Me.txtLgGms.Name = "txtLgGms"
        Me.txtLgGms.Size = New System.Drawing.Size(80, 20)
        Me.txtLgGms.TabIndex = 909
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(426, 35)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(118, 13)
        Me.Label328.TabIndex = 910
        Me.Label328.Text = "LgERAs"
        '
        'txtLgERAs
        '
        Me.txtLgERAs.Location = New System.Drawing.Point(546, 32)
        Me.txtLgERAs.Name = "txtLgERAs"
        Me.txtLgERAs.Size = New System.Drawing.Size(80, 20)
        Me.txtLgERAs.TabIndex = 911
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(6, 61)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(118, 13)
        Me.Label329.TabIndex = 912
        Me.Label329.Text = "LgHits"
        '
        'txtLgHits
        '
        Me.txtLgHits.Location = New System.Drawing.Point(126, 58)
        Me.txtLgHits.Name = "txtLgHits"
        Me.txtLgHits.Size = New System.Drawing.Size(80, 20)
        Me.txtLgHits.TabIndex = 913
        '
        'Label330
        '
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(216, 61)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(118, 13)
        Me.Label330.TabIndex = 914
        Me.Label330.Text = "LgDoubles"
        '
        'txtLgDoubles
        '
        Me.txtLgDoubles.Location = New System.Drawing.Point(336, 58)
        Me.txtLgDoubles.Name = "txtLgDoubles"
        Me.txtLgDoubles.Size = New System.Drawing.Size(80, 20)
        Me.txtLgDoubles.TabIndex = 915
        '
        'Label331
        '
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(426, 61)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(118, 13)
        Me.Label331.TabIndex = 916
        Me.Label331.Text = "LgTriples"
        '
        'txtLgTriples
        '
        Me.txtLgTriples.Location = New System.Drawing.Point(546, 58)
        Me.txtLgTriples.Name = "txtLgTriples"
        Me.txtLgTriples.Size = New System.Drawing.Size(80, 20)
        Me.txtLgTriples.TabIndex = 917
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(6, 87)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(118, 13)
        Me.Label332.TabIndex = 918
        Me.Label332.Text = "LgHomeruns"
        '
        'txtLgHomeruns
        '
        Me.txtLgHomeruns.Location = New System.Drawing.Point(126, 84)
        Me.txtLgHomeruns.Name = "txtLgHomeruns"
        Me.txtLgHomeruns.Size = New System.Drawing.Size(80, 20)
        Me.txtLgHomeruns.TabIndex = 919
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(216, 87)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(118, 13)
        Me.Label333.TabIndex = 920
        Me.Label333.Text = "LgRBI"
        '
        'txtLgRBI
        '
        Me.txtLgRBI.Location = New System.Drawing.Point(336, 84)
        Me.txtLgRBI.Name = "txtLgRBI"
        Me.txtLgRBI.Size = New System.Drawing.Size(80, 20)
        Me.txtLgRBI.TabIndex = 921
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(426, 87)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(118, 13)
        Me.Label334.TabIndex = 922
        Me.Label334.Text = "LgBB"
        '
        'txtLgBB
        '
        Me.txtLgBB.Location = New System.Drawing.Point(546, 84)
        Me.txtLgBB.Name = "txtLgBB"
        Me.txtLgBB.Size = New System.Drawing.Size(80, 20)
        Me.txtLgBB.TabIndex = 923
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(6, 113)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(118, 13)
        Me.Label335.TabIndex = 924
        Me.Label335.Text = "LgK"
        '
        'txtLgK
        '
        Me.txtLgK.Location = New System.Drawing.Point(126, 110)
        Me.txtLgK.Name = "txtLgK"
        Me.txtLgK.Size = New System.Drawing.Size(80, 20)
        Me.txtLgK.TabIndex = 925
        '
        'Label336
        '
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(216, 113)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(118, 13)
        Me.Label336.TabIndex = 926
        Me.Label336.Text = "LgRuns"
        '
        'txtLgRuns
        '
        Me.txtLgRuns.Location = New System.Drawing.Point(336, 110)
        Me.txtLgRuns.Name = "txtLgRuns"
        Me.txtLgRuns.Size = New System.Drawing.Size(80, 20)
        Me.txtLgRuns.TabIndex = 927
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(426, 113)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(118, 13)
        Me.Label337.TabIndex = 928
        Me.Label337.Text = "LgIBB"
        '
        'txtLgIBB
        '
        Me.txtLgIBB.Location = New System.Drawing.Point(546, 110)
        Me.txtLgIBB.Name = "txtLgIBB"
        Me.txtLgIBB.Size = New System.Drawing.Size(80, 20)
        Me.txtLgIBB.TabIndex = 929
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(6, 139)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(118, 13)
        Me.Label338.TabIndex = 930
        Me.Label338.Text = "LgHBP"
        '
        'txtLgHBP
        '
        Me.txtLgHBP.Location = New System.Drawing.Point(126, 136)
        Me.txtLgHBP.Name = "txtLgHBP"
        Me.txtLgHBP.Size = New System.Drawing.Size(80, 20)
        Me.txtLgHBP.TabIndex = 931
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(216, 139)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(118, 13)
        Me.Label339.TabIndex = 932
        Me.Label339.Text = "LgSH"
        '
        'txtLgSH
        '
        Me.txtLgSH.Location = New System.Drawing.Point(336, 136)
        Me.txtLgSH.Name = "txtLgSH"
        Me.txtLgSH.Size = New System.Drawing.Size(80, 20)
        Me.txtLgSH.TabIndex = 933
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(426, 139)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(118, 13)
        Me.Label340.TabIndex = 934
        Me.Label340.Text = "LgSF"
        '
        'txtLgSF
        '
        Me.txtLgSF.Location = New System.Drawing.Point(546, 136)
        Me.txtLgSF.Name = "txtLgSF"
        Me.txtLgSF.Size = New System.Drawing.Size(80, 20)
        Me.txtLgSF.TabIndex = 935
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(6, 165)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(118, 13)
        Me.Label341.TabIndex = 936
        Me.Label341.Text = "LgSB"
        '
        'txtLgSB
        '
        Me.txtLgSB.Location = New System.Drawing.Point(126, 162)
        Me.txtLgSB.Name = "txtLgSB"
        Me.txtLgSB.Size = New System.Drawing.Size(80, 20)
        Me.txtLgSB.TabIndex = 937
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(216, 165)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(118, 13)
        Me.Label342.TabIndex = 938
        Me.Label342.Text = "LgCS"
        '
        'txtLgCS
        '
        Me.txtLgCS.Location = New System.Drawing.Point(336, 162)
        Me.txtLgCS.Name = "txtLgCS"
        Me.txtLgCS.Size = New System.Drawing.Size(80, 20)
        Me.txtLgCS.TabIndex = 939
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(426, 165)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(118, 13)
        Me.Label343.TabIndex = 940
        Me.Label343.Text = "LgGDP"
        '
        'txtLgGDP
        '
        Me.txtLgGDP.Location = New System.Drawing.Point(546, 162)
        Me.txtLgGDP.Name = "txtLgGDP"
        Me.txtLgGDP.Size = New System.Drawing.Size(80, 20)
        Me.txtLgGDP.TabIndex = 941
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(6, 191)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(118, 13)
        Me.Label344.TabIndex = 942
        Me.Label344.Text = "LgGmsPerSeason"
        '
        'txtLgGmsPerSeason
        '
        Me.txtLgGmsPerSeason.Location = New System.Drawing.Point(126, 188)
        Me.txtLgGmsPerSeason.Name = "txtLgGmsPerSeason"
        Me.txtLgGmsPerSeason.Size = New System.Drawing.Size(80, 20)
        Me.txtLgGmsPerSeason.TabIndex = 943
        '
        'btnFillLeague
        '
        Me.btnFillLeague.Location = New System.Drawing.Point(216, 188)
        Me.btnFillLeague.Name = "btnFillLeague"
        Me.btnFillLeague.Size = New System.Drawing.Size(195, 24)
        Me.btnFillLeague.TabIndex = 944
        Me.btnFillLeague.Text = "Fill League"
        '
        'btnSaveStatsLeague
        '
        Me.btnSaveStatsLeague.Location = New System.Drawing.Point(426, 188)
        Me.btnSaveStatsLeague.Name = "btnSaveStatsLeague"
        Me.btnSaveStatsLeague.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveStatsLeague.TabIndex = 945
        Me.btnSaveStatsLeague.Text = "Save League Stats"
    End Sub

End Class
