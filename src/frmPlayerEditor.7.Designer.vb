Partial Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart7()
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label218)
        Me.TabPage7.Controls.Add(Me.txtPGDOpportunities)
        Me.TabPage7.Controls.Add(Me.Label219)
        Me.TabPage7.Controls.Add(Me.txtPGIDP)
        Me.TabPage7.Controls.Add(Me.Label220)
        Me.TabPage7.Controls.Add(Me.cboBB2)
        Me.TabPage7.Controls.Add(Me.Label221)
        Me.TabPage7.Controls.Add(Me.cboBB1)
        Me.TabPage7.Controls.Add(Me.Label222)
        Me.TabPage7.Controls.Add(Me.txtPRuns)
        Me.TabPage7.Controls.Add(Me.Label223)
        Me.TabPage7.Controls.Add(Me.txtPEarnedRuns)
        Me.TabPage7.Controls.Add(Me.btnGeneratePitchersAll)
        Me.TabPage7.Controls.Add(Me.Label224)
        Me.TabPage7.Controls.Add(Me.txtHoldsRunners)
        Me.TabPage7.Controls.Add(Me.Label225)
        Me.TabPage7.Controls.Add(Me.txtIP)
        Me.TabPage7.Controls.Add(Me.Label226)
        Me.TabPage7.Controls.Add(Me.txtBreakingball)
        Me.TabPage7.Controls.Add(Me.Label227)
        Me.TabPage7.Controls.Add(Me.txtFastball)
        Me.TabPage7.Controls.Add(Me.Label228)
        Me.TabPage7.Controls.Add(Me.txtPLeftAB)
        Me.TabPage7.Controls.Add(Me.btnCalculatePitcher)
        Me.TabPage7.Controls.Add(Me.btnGeneratePitcher)
        Me.TabPage7.Controls.Add(Me.Label229)
        Me.TabPage7.Controls.Add(Me.txtPGames)
        Me.TabPage7.Controls.Add(Me.Label230)
        Me.TabPage7.Controls.Add(Me.txtPCG)
        Me.TabPage7.Controls.Add(Me.Label231)
        Me.TabPage7.Controls.Add(Me.txtPSHO)
        Me.TabPage7.Controls.Add(Me.Label232)
        Me.TabPage7.Controls.Add(Me.txtPLeftHits)
        Me.TabPage7.Controls.Add(Me.Label233)
        Me.TabPage7.Controls.Add(Me.txtPLeftDoubles)
        Me.TabPage7.Controls.Add(Me.Label234)
        Me.TabPage7.Controls.Add(Me.txtPLeftTriples)
        Me.TabPage7.Controls.Add(Me.Label235)
        Me.TabPage7.Controls.Add(Me.txtPLeftHomeruns)
        Me.TabPage7.Controls.Add(Me.Label236)
        Me.TabPage7.Controls.Add(Me.txtPLeftRBI)
        Me.TabPage7.Controls.Add(Me.Label237)
        Me.TabPage7.Controls.Add(Me.txtPLeftBB)
        Me.TabPage7.Controls.Add(Me.Label238)
        Me.TabPage7.Controls.Add(Me.txtPLeftSO)
        Me.TabPage7.Controls.Add(Me.Label239)
        Me.TabPage7.Controls.Add(Me.txtPRightAB)
        Me.TabPage7.Controls.Add(Me.Label240)
        Me.TabPage7.Controls.Add(Me.txtPRightHits)
        Me.TabPage7.Controls.Add(Me.Label241)
        Me.TabPage7.Controls.Add(Me.txtPRightDoubles)
        Me.TabPage7.Controls.Add(Me.Label242)
        Me.TabPage7.Controls.Add(Me.txtPRightTriples)
        Me.TabPage7.Controls.Add(Me.Label243)
        Me.TabPage7.Controls.Add(Me.txtPRightHomeruns)
        Me.TabPage7.Controls.Add(Me.Label244)
        Me.TabPage7.Controls.Add(Me.txtPRightRBI)
        Me.TabPage7.Controls.Add(Me.Label245)
        Me.TabPage7.Controls.Add(Me.txtPRightBB)
        Me.TabPage7.Controls.Add(Me.Label246)
        Me.TabPage7.Controls.Add(Me.txtPRightSO)
        Me.TabPage7.Controls.Add(Me.Label247)
        Me.TabPage7.Controls.Add(Me.txtPERA)
        Me.TabPage7.Controls.Add(Me.Label248)
        Me.TabPage7.Controls.Add(Me.txtPIBB)
        Me.TabPage7.Controls.Add(Me.Label249)
        Me.TabPage7.Controls.Add(Me.txtPHBP)
        Me.TabPage7.Controls.Add(Me.Label250)
        Me.TabPage7.Controls.Add(Me.txtPWP)
        Me.TabPage7.Controls.Add(Me.Label251)
        Me.TabPage7.Controls.Add(Me.txtPWins)
        Me.TabPage7.Controls.Add(Me.Label252)
        Me.TabPage7.Controls.Add(Me.txtPLosses)
        Me.TabPage7.Controls.Add(Me.Label253)
        Me.TabPage7.Controls.Add(Me.txtPSaves)
        Me.TabPage7.Controls.Add(Me.Label254)
        Me.TabPage7.Controls.Add(Me.txtPGS)
        Me.TabPage7.Controls.Add(Me.btnSaveStats)
        Me.TabPage7.Controls.Add(Me.Label255)
        Me.TabPage7.Controls.Add(Me.txtPPB)
        Me.TabPage7.Controls.Add(Me.btnImportPitcherFstBrk)
        Me.TabPage7.Controls.Add(Me.Label256)
        Me.TabPage7.Controls.Add(Me.txtSIP)
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(680, 560)
        Me.TabPage7.TabIndex = 5
        Me.TabPage7.Text = "Pitching Stats"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Location = New System.Drawing.Point(6, 9)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(118, 13)
        Me.Label218.TabIndex = 664
        Me.Label218.Text = "PGDOpportunities"
        '
        'txtPGDOpportunities
        '
        Me.txtPGDOpportunities.Location = New System.Drawing.Point(126, 6)
        Me.txtPGDOpportunities.Name = "txtPGDOpportunities"
        Me.txtPGDOpportunities.Size = New System.Drawing.Size(80, 20)
        Me.txtPGDOpportunities.TabIndex = 665
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Location = New System.Drawing.Point(216, 9)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(118, 13)
        Me.Label219.TabIndex = 666
        Me.Label219.Text = "PGIDP"
        '
        'txtPGIDP
        '
        Me.txtPGIDP.Location = New System.Drawing.Point(336, 6)
        Me.txtPGIDP.Name = "txtPGIDP"
        Me.txtPGIDP.Size = New System.Drawing.Size(80, 20)
        Me.txtPGIDP.TabIndex = 667
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(426, 9)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(118, 13)
        Me.Label220.TabIndex = 668
        Me.Label220.Text = "BB2"
        '
        'cboBB2
        '
        Me.cboBB2.Location = New System.Drawing.Point(546, 6)
        Me.cboBB2.Name = "cboBB2"
        Me.cboBB2.Size = New System.Drawing.Size(80, 21)
        Me.cboBB2.TabIndex = 669
        Me.cboBB2.Items.AddRange(New Object() {"none", "slider", "curve", "changeup", "split-finger", "knuckleball"})
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(6, 35)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(118, 13)
        Me.Label221.TabIndex = 670
        Me.Label221.Text = "BB1"
        '
        'cboBB1
        '
        Me.cboBB1.Location = New System.Drawing.Point(126, 32)
        Me.cboBB1.Name = "cboBB1"
        Me.cboBB1.Size = New System.Drawing.Size(80, 21)
        Me.cboBB1.TabIndex = 671
        Me.cboBB1.Items.AddRange(New Object() {"none", "slider", "curve", "changeup", "split-finger", "knuckleball"})
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Location = New System.Drawing.Point(216, 35)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(118, 13)
        Me.Label222.TabIndex = 672
        Me.Label222.Text = "PRuns"
        '
        'txtPRuns
        '
        Me.txtPRuns.Location = New System.Drawing.Point(336, 32)
        Me.txtPRuns.Name = "txtPRuns"
        Me.txtPRuns.Size = New System.Drawing.Size(80, 20)
        Me.txtPRuns.TabIndex = 673
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(426, 35)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(118, 13)
        Me.Label223.TabIndex = 674
        Me.Label223.Text = "PEarnedRuns"
        '
        'txtPEarnedRuns
        '
        Me.txtPEarnedRuns.Location = New System.Drawing.Point(546, 32)
        Me.txtPEarnedRuns.Name = "txtPEarnedRuns"
        Me.txtPEarnedRuns.Size = New System.Drawing.Size(80, 20)
        Me.txtPEarnedRuns.TabIndex = 675
        '
        'btnGeneratePitchersAll
        '
        Me.btnGeneratePitchersAll.Location = New System.Drawing.Point(6, 58)
        Me.btnGeneratePitchersAll.Name = "btnGeneratePitchersAll"
        Me.btnGeneratePitchersAll.Size = New System.Drawing.Size(195, 24)
        Me.btnGeneratePitchersAll.TabIndex = 676
        Me.btnGeneratePitchersAll.Text = "Generate All Pitchers"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(216, 61)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(118, 13)
        Me.Label224.TabIndex = 677
        Me.Label224.Text = "HoldsRunners"
        '
        'txtHoldsRunners
        '
        Me.txtHoldsRunners.Location = New System.Drawing.Point(336, 58)
        Me.txtHoldsRunners.Name = "txtHoldsRunners"
        Me.txtHoldsRunners.Size = New System.Drawing.Size(80, 20)
        Me.txtHoldsRunners.TabIndex = 678
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(426, 61)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(118, 13)
        Me.Label225.TabIndex = 679
        Me.Label225.Text = "IP"
        '
        'txtIP
        '
        Me.txtIP.Location = New System.Drawing.Point(546, 58)
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(80, 20)
        Me.txtIP.TabIndex = 680
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(6, 87)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(118, 13)
        Me.Label226.TabIndex = 681
        Me.Label226.Text = "Breakingball"
        '
        'txtBreakingball
        '
        Me.txtBreakingball.Location = New System.Drawing.Point(126, 84)
        Me.txtBreakingball.Name = "txtBreakingball"
        Me.txtBreakingball.Size = New System.Drawing.Size(80, 20)
        Me.txtBreakingball.TabIndex = 682
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(216, 87)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(118, 13)
        Me.Label227.TabIndex = 683
        Me.Label227.Text = "Fastball"
        '
        'txtFastball
        '
        Me.txtFastball.Location = New System.Drawing.Point(336, 84)
        Me.txtFastball.Name = "txtFastball"
        Me.txtFastball.Size = New System.Drawing.Size(80, 20)
        Me.txtFastball.TabIndex = 684
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(426, 87)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(118, 13)
        Me.Label228.TabIndex = 685
        Me.Label228.Text = "PLeftAB"
        '
        'txtPLeftAB
        '
        Me.txtPLeftAB.Location = New System.Drawing.Point(546, 84)
        Me.txtPLeftAB.Name = "txtPLeftAB"
        Me.txtPLeftAB.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftAB.TabIndex = 686
        '
        'btnCalculatePitcher
        '
        Me.btnCalculatePitcher.Location = New System.Drawing.Point(6, 110)
        Me.btnCalculatePitcher.Name = "btnCalculatePitcher"
        Me.btnCalculatePitcher.Size = New System.Drawing.Size(195, 24)
        Me.btnCalculatePitcher.TabIndex = 687
        Me.btnCalculatePitcher.Text = "Calculate"
        '
        'btnGeneratePitcher
        '
        Me.btnGeneratePitcher.Location = New System.Drawing.Point(216, 110)
        Me.btnGeneratePitcher.Name = "btnGeneratePitcher"
        Me.btnGeneratePitcher.Size = New System.Drawing.Size(195, 24)
        Me.btnGeneratePitcher.TabIndex = 688
        Me.btnGeneratePitcher.Text = "Generate"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(426, 113)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(118, 13)
        Me.Label229.TabIndex = 689
        Me.Label229.Text = "PGames"
        '
        'txtPGames
        '
        Me.txtPGames.Location = New System.Drawing.Point(546, 110)
        Me.txtPGames.Name = "txtPGames"
        Me.txtPGames.Size = New System.Drawing.Size(80, 20)
        Me.txtPGames.TabIndex = 690
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(6, 139)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(118, 13)
        Me.Label230.TabIndex = 691
        Me.Label230.Text = "PCG"
        '
        'txtPCG
        '
        Me.txtPCG.Location = New System.Drawing.Point(126, 136)
        Me.txtPCG.Name = "txtPCG"
        Me.txtPCG.Size = New System.Drawing.Size(80, 20)
        Me.txtPCG.TabIndex = 692
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(216, 139)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(118, 13)
        Me.Label231.TabIndex = 693
        Me.Label231.Text = "PSHO"
        '
        'txtPSHO
        '
        Me.txtPSHO.Location = New System.Drawing.Point(336, 136)
        Me.txtPSHO.Name = "txtPSHO"
        Me.txtPSHO.Size = New System.Drawing.Size(80, 20)
        Me.txtPSHO.TabIndex = 694
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(426, 139)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(118, 13)
        Me.Label232.TabIndex = 695
        Me.Label232.Text = "PLeftHits"
        '
        'txtPLeftHits
        '
        Me.txtPLeftHits.Location = New System.Drawing.Point(546, 136)
        Me.txtPLeftHits.Name = "txtPLeftHits"
        Me.txtPLeftHits.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftHits.TabIndex = 696
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(6, 165)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(118, 13)
        Me.Label233.TabIndex = 697
        Me.Label233.Text = "PLeftDoubles"
        '
        'txtPLeftDoubles
        '
        Me.txtPLeftDoubles.Location = New System.Drawing.Point(126, 162)
        Me.txtPLeftDoubles.Name = "txtPLeftDoubles"
        Me.txtPLeftDoubles.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftDoubles.TabIndex = 698
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(216, 165)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(118, 13)
        Me.Label234.TabIndex = 699
        Me.Label234.Text = "PLeftTriples"
        '
        'txtPLeftTriples
        '
        Me.txtPLeftTriples.Location = New System.Drawing.Point(336, 162)
        Me.txtPLeftTriples.Name = "txtPLeftTriples"
        Me.txtPLeftTriples.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftTriples.TabIndex = 700
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(426, 165)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(118, 13)
        Me.Label235.TabIndex = 701
        Me.Label235.Text = "PLeftHomeruns"
        '
        'txtPLeftHomeruns
        '
        Me.txtPLeftHomeruns.Location = New System.Drawing.Point(546, 162)
        Me.txtPLeftHomeruns.Name = "txtPLeftHomeruns"
        Me.txtPLeftHomeruns.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftHomeruns.TabIndex = 702
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(6, 191)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(118, 13)
        Me.Label236.TabIndex = 703
        Me.Label236.Text = "PLeftRBI"
        '
        'txtPLeftRBI
        '
        Me.txtPLeftRBI.Location = New System.Drawing.Point(126, 188)
        Me.txtPLeftRBI.Name = "txtPLeftRBI"
        Me.txtPLeftRBI.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftRBI.TabIndex = 704
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(216, 191)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(118, 13)
        Me.Label237.TabIndex = 705
        Me.Label237.Text = "PLeftBB"
        '
        'txtPLeftBB
        '
        Me.txtPLeftBB.Location = New System.Drawing.Point(336, 188)
        Me.txtPLeftBB.Name = "txtPLeftBB"
        Me.txtPLeftBB.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftBB.TabIndex = 706
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(426, 191)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(118, 13)
        Me.Label238.TabIndex = 707
        Me.Label238.Text = "PLeftSO"
        '
        'txtPLeftSO
        '
        Me.txtPLeftSO.Location = New System.Drawing.Point(546, 188)
        Me.txtPLeftSO.Name = "txtPLeftSO"
        Me.txtPLeftSO.Size = New System.Drawing.Size(80, 20)
        Me.txtPLeftSO.TabIndex = 708
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(6, 217)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(118, 13)
        Me.Label239.TabIndex = 709
        Me.Label239.Text = "PRightAB"
        '
        'txtPRightAB
        '
        Me.txtPRightAB.Location = New System.Drawing.Point(126, 214)
        Me.txtPRightAB.Name = "txtPRightAB"
        Me.txtPRightAB.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightAB.TabIndex = 710
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(216, 217)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(118, 13)
        Me.Label240.TabIndex = 711
        Me.Label240.Text = "PRightHits"
        '
        'txtPRightHits
        '
        Me.txtPRightHits.Location = New System.Drawing.Point(336, 214)
        Me.txtPRightHits.Name = "txtPRightHits"
        Me.txtPRightHits.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightHits.TabIndex = 712
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(426, 217)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(118, 13)
        Me.Label241.TabIndex = 713
        Me.Label241.Text = "PRightDoubles"
        '
        'txtPRightDoubles
        '
        Me.txtPRightDoubles.Location = New System.Drawing.Point(546, 214)
        Me.txtPRightDoubles.Name = "txtPRightDoubles"
        Me.txtPRightDoubles.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightDoubles.TabIndex = 714
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(6, 243)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(118, 13)
        Me.Label242.TabIndex = 715
        Me.Label242.Text = "PRightTriples"
        '
        'txtPRightTriples
        '
        Me.txtPRightTriples.Location = New System.Drawing.Point(126, 240)
        Me.txtPRightTriples.Name = "txtPRightTriples"
        Me.txtPRightTriples.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightTriples.TabIndex = 716
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(216, 243)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(118, 13)
        Me.Label243.TabIndex = 717
        Me.Label243.Text = "PRightHomeruns"
        '
        'txtPRightHomeruns
        '
        Me.txtPRightHomeruns.Location = New System.Drawing.Point(336, 240)
        Me.txtPRightHomeruns.Name = "txtPRightHomeruns"
        Me.txtPRightHomeruns.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightHomeruns.TabIndex = 718
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(426, 243)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(118, 13)
        Me.Label244.TabIndex = 719
        Me.Label244.Text = "PRightRBI"
        '
        'txtPRightRBI
        '
        Me.txtPRightRBI.Location = New System.Drawing.Point(546, 240)
        Me.txtPRightRBI.Name = "txtPRightRBI"
        Me.txtPRightRBI.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightRBI.TabIndex = 720
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(6, 269)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(118, 13)
        Me.Label245.TabIndex = 721
        Me.Label245.Text = "PRightBB"
        '
        'txtPRightBB
        '
        Me.txtPRightBB.Location = New System.Drawing.Point(126, 266)
        Me.txtPRightBB.Name = "txtPRightBB"
        Me.txtPRightBB.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightBB.TabIndex = 722
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(216, 269)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(118, 13)
        Me.Label246.TabIndex = 723
        Me.Label246.Text = "PRightSO"
        '
        'txtPRightSO
        '
        Me.txtPRightSO.Location = New System.Drawing.Point(336, 266)
        Me.txtPRightSO.Name = "txtPRightSO"
        Me.txtPRightSO.Size = New System.Drawing.Size(80, 20)
        Me.txtPRightSO.TabIndex = 724
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(426, 269)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(118, 13)
        Me.Label247.TabIndex = 725
        Me.Label247.Text = "PERA"
        '
        'txtPERA
        '
        Me.txtPERA.Location = New System.Drawing.Point(546, 266)
        Me.txtPERA.Name = "txtPERA"
        Me.txtPERA.Size = New System.Drawing.Size(80, 20)
        Me.txtPERA.TabIndex = 726
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Location = New System.Drawing.Point(6, 295)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(118, 13)
        Me.Label248.TabIndex = 727
        Me.Label248.Text = "PIBB"
        '
        'txtPIBB
        '
        Me.txtPIBB.Location = New System.Drawing.Point(126, 292)
        Me.txtPIBB.Name = "txtPIBB"
        Me.txtPIBB.Size = New System.Drawing.Size(80, 20)
        Me.txtPIBB.TabIndex = 728
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Location = New System.Drawing.Point(216, 295)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(118, 13)
        Me.Label249.TabIndex = 729
        Me.Label249.Text = "PHBP"
        '
        'txtPHBP
        '
        Me.txtPHBP.Location = New System.Drawing.Point(336, 292)
        Me.txtPHBP.Name = "txtPHBP"
        Me.txtPHBP.Size = New System.Drawing.Size(80, 20)
        Me.txtPHBP.TabIndex = 730
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Location = New System.Drawing.Point(426, 295)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(118, 13)
        Me.Label250.TabIndex = 731
        Me.Label250.Text = "PWP"
        '
        'txtPWP
        '
        Me.txtPWP.Location = New System.Drawing.Point(546, 292)
        Me.txtPWP.Name = "txtPWP"
        Me.txtPWP.Size = New System.Drawing.Size(80, 20)
        Me.txtPWP.TabIndex = 732
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Location = New System.Drawing.Point(6, 321)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(118, 13)
        Me.Label251.TabIndex = 733
        Me.Label251.Text = "PWins"
        '
        'txtPWins
        '
        Me.txtPWins.Location = New System.Drawing.Point(126, 318)
        Me.txtPWins.Name = "txtPWins"
        Me.txtPWins.Size = New System.Drawing.Size(80, 20)
        Me.txtPWins.TabIndex = 734
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Location = New System.Drawing.Point(216, 321)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(118, 13)
        Me.Label252.TabIndex = 735
        Me.Label252.Text = "PLosses"
        '
        'txtPLosses
        '
        Me.txtPLosses.Location = New System.Drawing.Point(336, 318)
        Me.txtPLosses.Name = "txtPLosses"
        Me.txtPLosses.Size = New System.Drawing.Size(80, 20)
        Me.txtPLosses.TabIndex = 736
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.Location = New System.Drawing.Point(426, 321)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(118, 13)
        Me.Label253.TabIndex = 737
        Me.Label253.Text = "PSaves"
        '
        'txtPSaves
        '
        Me.txtPSaves.Location = New System.Drawing.Point(546, 318)
        Me.txtPSaves.Name = "txtPSaves"
        Me.txtPSaves.Size = New System.Drawing.Size(80, 20)
        Me.txtPSaves.TabIndex = 738
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Location = New System.Drawing.Point(6, 347)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(118, 13)
        Me.Label254.TabIndex = 739
        Me.Label254.Text = "PGS"
        '
        'txtPGS
        '
        Me.txtPGS.Location = New System.Drawing.Point(126, 344)
        Me.txtPGS.Name = "txtPGS"
        Me.txtPGS.Size = New System.Drawing.Size(80, 20)
        Me.txtPGS.TabIndex = 740
        '
        'btnSaveStats
        '
        Me.btnSaveStats.Location = New System.Drawing.Point(216, 344)
        Me.btnSaveStats.Name = "btnSaveStats"
        Me.btnSaveStats.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveStats.TabIndex = 741
        Me.btnSaveStats.Text = "Save Pitching Stats"
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Location = New System.Drawing.Point(426, 347)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(118, 13)
        Me.Label255.TabIndex = 742
        Me.Label255.Text = "PPB"
        '
        'txtPPB
        '
        Me.txtPPB.Location = New System.Drawing.Point(546, 344)
        Me.txtPPB.Name = "txtPPB"
        Me.txtPPB.Size = New System.Drawing.Size(80, 20)
        Me.txtPPB.TabIndex = 743
        '
        'btnImportPitcherFstBrk
        '
        Me.btnImportPitcherFstBrk.Location = New System.Drawing.Point(6, 370)
        Me.btnImportPitcherFstBrk.Name = "btnImportPitcherFstBrk"
        Me.btnImportPitcherFstBrk.Size = New System.Drawing.Size(195, 24)
        Me.btnImportPitcherFstBrk.TabIndex = 744
        Me.btnImportPitcherFstBrk.Text = "Use FX Fast/Break"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Location = New System.Drawing.Point(216, 373)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(118, 13)
        Me.Label256.TabIndex = 745
        Me.Label256.Text = "SIP"
        '
        'txtSIP
        '
        Me.txtSIP.Location = New System.Drawing.Point(336, 370)
        Me.txtSIP.Name = "txtSIP"
        Me.txtSIP.Size = New System.Drawing.Size(80, 20)
        Me.txtSIP.TabIndex = 746
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label257)
        Me.TabPage6.Controls.Add(Me.txtFanGraphSPD)
        Me.TabPage6.Controls.Add(Me.Label258)
        Me.TabPage6.Controls.Add(Me.txtFanGraphUBR)
        Me.TabPage6.Controls.Add(Me.Label259)
        Me.TabPage6.Controls.Add(Me.txtSFOpportunities)
        Me.TabPage6.Controls.Add(Me.Label260)
        Me.TabPage6.Controls.Add(Me.txtGDOpportunities)
        Me.TabPage6.Controls.Add(Me.Label261)
        Me.TabPage6.Controls.Add(Me.txtOBPS)
        Me.TabPage6.Controls.Add(Me.Label262)
        Me.TabPage6.Controls.Add(Me.txtBA)
        Me.TabPage6.Controls.Add(Me.Label263)
        Me.TabPage6.Controls.Add(Me.txtSlg)
        Me.TabPage6.Controls.Add(Me.Label264)
        Me.TabPage6.Controls.Add(Me.txtOBP)
        Me.TabPage6.Controls.Add(Me.chkGenerateRun)
        Me.TabPage6.Controls.Add(Me.btnGenerateAllBatters)
        Me.TabPage6.Controls.Add(Me.Label265)
        Me.TabPage6.Controls.Add(Me.txtLeftAB)
        Me.TabPage6.Controls.Add(Me.btnCalculate)
        Me.TabPage6.Controls.Add(Me.btnGenerate)
        Me.TabPage6.Controls.Add(Me.Label266)
        Me.TabPage6.Controls.Add(Me.txtGames)
        Me.TabPage6.Controls.Add(Me.Label267)
        Me.TabPage6.Controls.Add(Me.txtLeftHits)
        Me.TabPage6.Controls.Add(Me.Label268)
        Me.TabPage6.Controls.Add(Me.txtLeftDoubles)
        Me.TabPage6.Controls.Add(Me.Label269)
        Me.TabPage6.Controls.Add(Me.txtLeftTriples)
        Me.TabPage6.Controls.Add(Me.Label270)
        Me.TabPage6.Controls.Add(Me.txtLeftHomeruns)
        Me.TabPage6.Controls.Add(Me.Label271)
        Me.TabPage6.Controls.Add(Me.txtLeftRBI)
        Me.TabPage6.Controls.Add(Me.Label272)
        Me.TabPage6.Controls.Add(Me.txtLeftBB)
        Me.TabPage6.Controls.Add(Me.Label273)
        Me.TabPage6.Controls.Add(Me.txtLeftSO)
        Me.TabPage6.Controls.Add(Me.Label274)
        Me.TabPage6.Controls.Add(Me.txtRightAB)
        Me.TabPage6.Controls.Add(Me.Label275)
        Me.TabPage6.Controls.Add(Me.txtRightHits)
        Me.TabPage6.Controls.Add(Me.Label276)
        Me.TabPage6.Controls.Add(Me.txtRightDoubles)
        Me.TabPage6.Controls.Add(Me.Label277)
        Me.TabPage6.Controls.Add(Me.txtRightTriples)
        Me.TabPage6.Controls.Add(Me.Label278)
        Me.TabPage6.Controls.Add(Me.txtRightHomeruns)
        Me.TabPage6.Controls.Add(Me.Label279)
        Me.TabPage6.Controls.Add(Me.txtRightRBI)
        Me.TabPage6.Controls.Add(Me.Label280)
        Me.TabPage6.Controls.Add(Me.txtRightBB)
        Me.TabPage6.Controls.Add(Me.Label281)
        Me.TabPage6.Controls.Add(Me.txtRightSO)
        Me.TabPage6.Controls.Add(Me.Label282)
        Me.TabPage6.Controls.Add(Me.txtRuns)
        Me.TabPage6.Controls.Add(Me.Label283)
        Me.TabPage6.Controls.Add(Me.txtIBB)
        Me.TabPage6.Controls.Add(Me.Label284)
        Me.TabPage6.Controls.Add(Me.txtHBP)
        Me.TabPage6.Controls.Add(Me.Label285)
        Me.TabPage6.Controls.Add(Me.txtSH)
        Me.TabPage6.Controls.Add(Me.Label286)
        Me.TabPage6.Controls.Add(Me.txtSF)
        Me.TabPage6.Controls.Add(Me.Label287)
        Me.TabPage6.Controls.Add(Me.txtSB)
        Me.TabPage6.Controls.Add(Me.Label288)
        Me.TabPage6.Controls.Add(Me.txtCS)
        Me.TabPage6.Controls.Add(Me.Label289)
        Me.TabPage6.Controls.Add(Me.txtGDP)
        Me.TabPage6.Controls.Add(Me.Label290)
        Me.TabPage6.Controls.Add(Me.txtGS)
        Me.TabPage6.Controls.Add(Me.btnSaveStatsB)
        Me.TabPage6.Controls.Add(Me.Label291)
        Me.TabPage6.Controls.Add(Me.txtHXBTopp)
        Me.TabPage6.Controls.Add(Me.Label292)
        Me.TabPage6.Controls.Add(Me.txtHXBT)
        Me.TabPage6.Controls.Add(Me.Label293)
        Me.TabPage6.Controls.Add(Me.txtSprintSpeed)
        Me.TabPage6.Controls.Add(Me.Label294)
        Me.TabPage6.Controls.Add(Me.txtXBTPct)
        Me.TabPage6.Controls.Add(Me.chkIgnorePitcher)
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(680, 560)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Batting Stats"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Location = New System.Drawing.Point(6, 9)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(118, 13)
        Me.Label257.TabIndex = 747
        Me.Label257.Text = "FanGraphSPD"
        '
        'txtFanGraphSPD
        '
        Me.txtFanGraphSPD.Location = New System.Drawing.Point(126, 6)
        Me.txtFanGraphSPD.Name = "txtFanGraphSPD"
        Me.txtFanGraphSPD.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphSPD.TabIndex = 748
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Location = New System.Drawing.Point(216, 9)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(118, 13)
        Me.Label258.TabIndex = 749
        Me.Label258.Text = "FanGraphUBR"
        '
        'txtFanGraphUBR
        '
        Me.txtFanGraphUBR.Location = New System.Drawing.Point(336, 6)
        Me.txtFanGraphUBR.Name = "txtFanGraphUBR"
        Me.txtFanGraphUBR.Size = New System.Drawing.Size(80, 20)
        Me.txtFanGraphUBR.TabIndex = 750
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Location = New System.Drawing.Point(426, 9)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(118, 13)
        Me.Label259.TabIndex = 751
        Me.Label259.Text = "SFOpportunities"
        '
        'txtSFOpportunities
        '
        Me.txtSFOpportunities.Location = New System.Drawing.Point(546, 6)
        Me.txtSFOpportunities.Name = "txtSFOpportunities"
        Me.txtSFOpportunities.Size = New System.Drawing.Size(80, 20)
        Me.txtSFOpportunities.TabIndex = 752
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Location = New System.Drawing.Point(6, 35)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(118, 13)
        Me.Label260.TabIndex = 753
        Me.Label260.Text = "GDOpportunities"
        '
        'txtGDOpportunities
        '
        Me.txtGDOpportunities.Location = New System.Drawing.Point(126, 32)
        Me.txtGDOpportunities.Name = "txtGDOpportunities"
        Me.txtGDOpportunities.Size = New System.Drawing.Size(80, 20)
        Me.txtGDOpportunities.TabIndex = 754
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(216, 35)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(118, 13)
        Me.Label261.TabIndex = 755
        Me.Label261.Text = "OBPS"
        '
        'txtOBPS
        '
        Me.txtOBPS.Location = New System.Drawing.Point(336, 32)
        Me.txtOBPS.Name = "txtOBPS"
        Me.txtOBPS.Size = New System.Drawing.Size(80, 20)
        Me.txtOBPS.TabIndex = 756
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(426, 35)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(118, 13)
        Me.Label262.TabIndex = 757
        Me.Label262.Text = "BA"
        '
        'txtBA
        '
        Me.txtBA.Location = New System.Drawing.Point(546, 32)
        Me.txtBA.Name = "txtBA"
        Me.txtBA.Size = New System.Drawing.Size(80, 20)
        Me.txtBA.TabIndex = 758
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(6, 61)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(118, 13)
        Me.Label263.TabIndex = 759
        Me.Label263.Text = "Slg"
        '
        'txtSlg
        '
        Me.txtSlg.Location = New System.Drawing.Point(126, 58)
        Me.txtSlg.Name = "txtSlg"
        Me.txtSlg.Size = New System.Drawing.Size(80, 20)
        Me.txtSlg.TabIndex = 760
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(216, 61)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(118, 13)
        Me.Label264.TabIndex = 761
        Me.Label264.Text = "OBP"
        '
        'txtOBP
        '
        Me.txtOBP.Location = New System.Drawing.Point(336, 58)
        Me.txtOBP.Name = "txtOBP"
        Me.txtOBP.Size = New System.Drawing.Size(80, 20)
        Me.txtOBP.TabIndex = 762
        '
        'chkGenerateRun
        '
        Me.chkGenerateRun.AutoSize = True
        Me.chkGenerateRun.Location = New System.Drawing.Point(426, 60)
        Me.chkGenerateRun.Name = "chkGenerateRun"
        Me.chkGenerateRun.Size = New System.Drawing.Size(195, 17)
        Me.chkGenerateRun.TabIndex = 763
        Me.chkGenerateRun.Text = "Generate Run"
        '
        'btnGenerateAllBatters
        '
        Me.btnGenerateAllBatters.Location = New System.Drawing.Point(6, 84)
        Me.btnGenerateAllBatters.Name = "btnGenerateAllBatters"
        Me.btnGenerateAllBatters.Size = New System.Drawing.Size(195, 24)
        Me.btnGenerateAllBatters.TabIndex = 764
        Me.btnGenerateAllBatters.Text = "Generate All Batters"
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(216, 87)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(118, 13)
        Me.Label265.TabIndex = 765
        Me.Label265.Text = "LeftAB"
        '
        'txtLeftAB
        '
        Me.txtLeftAB.Location = New System.Drawing.Point(336, 84)
        Me.txtLeftAB.Name = "txtLeftAB"
        Me.txtLeftAB.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftAB.TabIndex = 766
        '
        'btnCalculate
        '
        Me.btnCalculate.Location = New System.Drawing.Point(426, 84)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(195, 24)
        Me.btnCalculate.TabIndex = 767
        Me.btnCalculate.Text = "Calculate"
        '
        'btnGenerate
        '
        Me.btnGenerate.Location = New System.Drawing.Point(6, 110)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(195, 24)
        Me.btnGenerate.TabIndex = 768
        Me.btnGenerate.Text = "Generate"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(216, 113)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(118, 13)
        Me.Label266.TabIndex = 769
        Me.Label266.Text = "Games"
        '
        'txtGames
        '
        Me.txtGames.Location = New System.Drawing.Point(336, 110)
        Me.txtGames.Name = "txtGames"
        Me.txtGames.Size = New System.Drawing.Size(80, 20)
        Me.txtGames.TabIndex = 770
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(426, 113)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(118, 13)
        Me.Label267.TabIndex = 771
        Me.Label267.Text = "LeftHits"
        '
        'txtLeftHits
        '
        Me.txtLeftHits.Location = New System.Drawing.Point(546, 110)
        Me.txtLeftHits.Name = "txtLeftHits"
        Me.txtLeftHits.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftHits.TabIndex = 772
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(6, 139)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(118, 13)
        Me.Label268.TabIndex = 773
        Me.Label268.Text = "LeftDoubles"
        '
        'txtLeftDoubles
        '
        Me.txtLeftDoubles.Location = New System.Drawing.Point(126, 136)
        Me.txtLeftDoubles.Name = "txtLeftDoubles"
        Me.txtLeftDoubles.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftDoubles.TabIndex = 774
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(216, 139)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(118, 13)
        Me.Label269.TabIndex = 775
        Me.Label269.Text = "LeftTriples"
        '
        'txtLeftTriples
        '
        Me.txtLeftTriples.Location = New System.Drawing.Point(336, 136)
        Me.txtLeftTriples.Name = "txtLeftTriples"
        Me.txtLeftTriples.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftTriples.TabIndex = 776
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(426, 139)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(118, 13)
        Me.Label270.TabIndex = 777
        Me.Label270.Text = "LeftHomeruns"
        '
        'txtLeftHomeruns
        '
        Me.txtLeftHomeruns.Location = New System.Drawing.Point(546, 136)
        Me.txtLeftHomeruns.Name = "txtLeftHomeruns"
        Me.txtLeftHomeruns.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftHomeruns.TabIndex = 778
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(6, 165)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(118, 13)
        Me.Label271.TabIndex = 779
        Me.Label271.Text = "LeftRBI"
        '
        'txtLeftRBI
        '
        Me.txtLeftRBI.Location = New System.Drawing.Point(126, 162)
        Me.txtLeftRBI.Name = "txtLeftRBI"
        Me.txtLeftRBI.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftRBI.TabIndex = 780
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(216, 165)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(118, 13)
        Me.Label272.TabIndex = 781
        Me.Label272.Text = "LeftBB"
        '
        'txtLeftBB
        '
        Me.txtLeftBB.Location = New System.Drawing.Point(336, 162)
        Me.txtLeftBB.Name = "txtLeftBB"
        Me.txtLeftBB.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftBB.TabIndex = 782
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(426, 165)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(118, 13)
        Me.Label273.TabIndex = 783
        Me.Label273.Text = "LeftSO"
        '
        'txtLeftSO
        '
        Me.txtLeftSO.Location = New System.Drawing.Point(546, 162)
        Me.txtLeftSO.Name = "txtLeftSO"
        Me.txtLeftSO.Size = New System.Drawing.Size(80, 20)
        Me.txtLeftSO.TabIndex = 784
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(6, 191)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(118, 13)
        Me.Label274.TabIndex = 785
        Me.Label274.Text = "RightAB"
        '
        'txtRightAB
        '
        Me.txtRightAB.Location = New System.Drawing.Point(126, 188)
        Me.txtRightAB.Name = "txtRightAB"
        Me.txtRightAB.Size = New System.Drawing.Size(80, 20)
        Me.txtRightAB.TabIndex = 786
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(216, 191)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(118, 13)
        Me.Label275.TabIndex = 787
        Me.Label275.Text = "RightHits"
        '
        'txtRightHits
        '
        Me.txtRightHits.Location = New System.Drawing.Point(336, 188)
        Me.txtRightHits.Name = "txtRightHits"
        Me.txtRightHits.Size = New System.Drawing.Size(80, 20)
        Me.txtRightHits.TabIndex = 788
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(426, 191)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(118, 13)
        Me.Label276.TabIndex = 789
        Me.Label276.Text = "RightDoubles"
        '
        'txtRightDoubles
        '
        Me.txtRightDoubles.Location = New System.Drawing.Point(546, 188)
        Me.txtRightDoubles.Name = "txtRightDoubles"
        Me.txtRightDoubles.Size = New System.Drawing.Size(80, 20)
        Me.txtRightDoubles.TabIndex = 790
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(6, 217)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(118, 13)
        Me.Label277.TabIndex = 791
        Me.Label277.Text = "RightTriples"
        '
        'txtRightTriples
        '
        Me.txtRightTriples.Location = New System.Drawing.Point(126, 214)
        Me.txtRightTriples.Name = "txtRightTriples"
        Me.txtRightTriples.Size = New System.Drawing.Size(80, 20)
        Me.txtRightTriples.TabIndex = 792
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(216, 217)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(118, 13)
        Me.Label278.TabIndex = 793
        Me.Label278.Text = "RightHomeruns"
        '
        'txtRightHomeruns
        '
        Me.txtRightHomeruns.Location = New System.Drawing.Point(336, 214)
        Me.txtRightHomeruns.Name = "txtRightHomeruns"
        Me.txtRightHomeruns.Size = New System.Drawing.Size(80, 20)
        Me.txtRightHomeruns.TabIndex = 794
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(426, 217)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(118, 13)
        Me.Label279.TabIndex = 795
        Me.Label279.Text = "RightRBI"
        '
        'txtRightRBI
        '
        Me.txtRightRBI.Location = New System.Drawing.Point(546, 214)
        Me.txtRightRBI.Name = "txtRightRBI"
        Me.txtRightRBI.Size = New System.Drawing.Size(80, 20)
        Me.txtRightRBI.TabIndex = 796
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(6, 243)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(118, 13)
        Me.Label280.TabIndex = 797
        Me.Label280.Text = "RightBB"
        '
        'txtRightBB
        '
        Me.txtRightBB.Location = New System.Drawing.Point(126, 240)
        Me.txtRightBB.Name = "txtRightBB"
        Me.txtRightBB.Size = New System.Drawing.Size(80, 20)
        Me.txtRightBB.TabIndex = 798
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(216, 243)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(118, 13)
        Me.Label281.TabIndex = 799
        Me.Label281.Text = "RightSO"
        '
        'txtRightSO
        '
        Me.txtRightSO.Location = New System.Drawing.Point(336, 240)
        Me.txtRightSO.Name = "txtRightSO"
        Me.txtRightSO.Size = New System.Drawing.Size(80, 20)
        Me.txtRightSO.TabIndex = 800
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(426, 243)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(118, 13)
        Me.Label282.TabIndex = 801
        Me.Label282.Text = "Runs"
        '
        'txtRuns
        '
        Me.txtRuns.Location = New System.Drawing.Point(546, 240)
        Me.txtRuns.Name = "txtRuns"
        Me.txtRuns.Size = New System.Drawing.Size(80, 20)
        Me.txtRuns.TabIndex = 802
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(6, 269)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(118, 13)
        Me.Label283.TabIndex = 803
        Me.Label283.Text = "IBB"
        '
        'txtIBB
        '
        Me.txtIBB.Location = New System.Drawing.Point(126, 266)
        Me.txtIBB.Name = "txtIBB"
        Me.txtIBB.Size = New System.Drawing.Size(80, 20)
        Me.txtIBB.TabIndex = 804
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(216, 269)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(118, 13)
        Me.Label284.TabIndex = 805
        Me.Label284.Text = "HBP"
        '
        'txtHBP
        '
        Me.txtHBP.Location = New System.Drawing.Point(336, 266)
        Me.txtHBP.Name = "txtHBP"
        Me.txtHBP.Size = New System.Drawing.Size(80, 20)
        Me.txtHBP.TabIndex = 806
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(426, 269)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(118, 13)
        Me.Label285.TabIndex = 807
        Me.Label285.Text = "SH"
        '
        'txtSH
        '
        Me.txtSH.Location = New System.Drawing.Point(546, 266)
        Me.txtSH.Name = "txtSH"
        Me.txtSH.Size = New System.Drawing.Size(80, 20)
        Me.txtSH.TabIndex = 808
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(6, 295)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(118, 13)
        Me.Label286.TabIndex = 809
        Me.Label286.Text = "SF"
        '
        'txtSF
        '
        Me.txtSF.Location = New System.Drawing.Point(126, 292)
        Me.txtSF.Name = "txtSF"
        Me.txtSF.Size = New System.Drawing.Size(80, 20)
        Me.txtSF.TabIndex = 810
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(216, 295)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(118, 13)
        Me.Label287.TabIndex = 811
        Me.Label287.Text = "SB"
        '
        'txtSB
        '
        Me.txtSB.Location = New System.Drawing.Point(336, 292)
        Me.txtSB.Name = "txtSB"
        Me.txtSB.Size = New System.Drawing.Size(80, 20)
        Me.txtSB.TabIndex = 812
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(426, 295)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(118, 13)
        Me.Label288.TabIndex = 813
        Me.Label288.Text = "CS"
        '
        'txtCS
        '
        Me.txtCS.Location = New System.Drawing.Point(546, 292)
        Me.txtCS.Name = "txtCS"
        Me.txtCS.Size = New System.Drawing.Size(80, 20)
        Me.txtCS.TabIndex = 814
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(6, 321)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(118, 13)
        Me.Label289.TabIndex = 815
        Me.Label289.Text = "GDP"
        '
        'txtGDP
        '
        Me.txtGDP.Location = New System.Drawing.Point(126, 318)
        Me.txtGDP.Name = "txtGDP"
        Me.txtGDP.Size = New System.Drawing.Size(80, 20)
        Me.txtGDP.TabIndex = 816
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(216, 321)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(118, 13)
        Me.Label290.TabIndex = 817
        Me.Label290.Text = "GS"
        '
        'txtGS
        '
        Me.txtGS.Location = New System.Drawing.Point(336, 318)
        Me.txtGS.Name = "txtGS"
        Me.txtGS.Size = New System.Drawing.Size(80, 20)
        Me.txtGS.TabIndex = 818
        '
        'btnSaveStatsB
        '
        Me.btnSaveStatsB.Location = New System.Drawing.Point(426, 318)
        Me.btnSaveStatsB.Name = "btnSaveStatsB"
        Me.btnSaveStatsB.Size = New System.Drawing.Size(195, 24)
        Me.btnSaveStatsB.TabIndex = 819
        Me.btnSaveStatsB.Text = "Save Batting Stats"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(6, 347)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(118, 13)
        Me.Label291.TabIndex = 820
        Me.Label291.Text = "HXBTopp"
        '
        'txtHXBTopp
        '
        Me.txtHXBTopp.Location = New System.Drawing.Point(126, 344)
        Me.txtHXBTopp.Name = "txtHXBTopp"
        Me.txtHXBTopp.Size = New System.Drawing.Size(80, 20)
        Me.txtHXBTopp.TabIndex = 821
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(216, 347)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(118, 13)
        Me.Label292.TabIndex = 822
        Me.Label292.Text = "HXBT"
        '
        'txtHXBT
        '
        Me.txtHXBT.Location = New System.Drawing.Point(336, 344)
        Me.txtHXBT.Name = "txtHXBT"
        Me.txtHXBT.Size = New System.Drawing.Size(80, 20)
        Me.txtHXBT.TabIndex = 823
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(426, 347)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(118, 13)
        Me.Label293.TabIndex = 824
        Me.Label293.Text = "SprintSpeed"
        '
        'txtSprintSpeed
        '
        Me.txtSprintSpeed.Location = New System.Drawing.Point(546, 344)
        Me.txtSprintSpeed.Name = "txtSprintSpeed"
        Me.txtSprintSpeed.Size = New System.Drawing.Size(80, 20)
        Me.txtSprintSpeed.TabIndex = 825
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(6, 373)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(118, 13)
        Me.Label294.TabIndex = 826
        Me.Label294.Text = "XBTPct"
        '
        'txtXBTPct
        '
        Me.txtXBTPct.Location = New System.Drawing.Point(126, 370)
        Me.txtXBTPct.Name = "txtXBTPct"
        Me.txtXBTPct.Size = New System.Drawing.Size(80, 20)
        Me.txtXBTPct.TabIndex = 827
        '
        'chkIgnorePitcher
        '
        Me.chkIgnorePitcher.AutoSize = True
        Me.chkIgnorePitcher.Location = New System.Drawing.Point(216, 372)
        Me.chkIgnorePitcher.Name = "chkIgnorePitcher"
        Me.chkIgnorePitcher.Size = New System.Drawing.Size(195, 17)
        Me.chkIgnorePitcher.TabIndex = 828
        Me.chkIgnorePitcher.Text = "Ignore pitcher"
    End Sub

End Class
