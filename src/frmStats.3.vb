Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStats))

        '
        'txtStatTRtot
        '
        Me.txtStatTRtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatTRtot.TabIndex = 48
        '
        'txtStatHRtot
        '
        Me.txtStatHRtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHRtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHRtot.Location = New System.Drawing.Point(680, 179)
        Me.txtStatHRtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHRtot.Multiline = True
        Me.txtStatHRtot.Name = "txtStatHRtot"
        Me.txtStatHRtot.ReadOnly = True
        Me.txtStatHRtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHRtot.TabIndex = 49
        '
        'txtStatBBtot
        '
        Me.txtStatBBtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBBtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatBBtot.Location = New System.Drawing.Point(749, 179)
        Me.txtStatBBtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBBtot.Multiline = True
        Me.txtStatBBtot.Name = "txtStatBBtot"
        Me.txtStatBBtot.ReadOnly = True
        Me.txtStatBBtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatBBtot.TabIndex = 50
        '
        'txtStatSOtot
        '
        Me.txtStatSOtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSOtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatSOtot.Location = New System.Drawing.Point(818, 179)
        Me.txtStatSOtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSOtot.Multiline = True
        Me.txtStatSOtot.Name = "txtStatSOtot"
        Me.txtStatSOtot.ReadOnly = True
        Me.txtStatSOtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatSOtot.TabIndex = 51
        '
        'txtStatSBtot
        '
        Me.txtStatSBtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSBtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatSBtot.Location = New System.Drawing.Point(887, 179)
        Me.txtStatSBtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSBtot.Multiline = True
        Me.txtStatSBtot.Name = "txtStatSBtot"
        Me.txtStatSBtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatSBtot.TabIndex = 37
        '
        'txtStatCStot
        '
        Me.txtStatCStot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatCStot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatCStot.Location = New System.Drawing.Point(956, 179)
        Me.txtStatCStot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatCStot.Multiline = True
        Me.txtStatCStot.Name = "txtStatCStot"
        Me.txtStatCStot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatCStot.TabIndex = 38
        '
        'txtStatSACtot
        '
        Me.txtStatSACtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSACtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatSACtot.Location = New System.Drawing.Point(1025, 179)
        Me.txtStatSACtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSACtot.Multiline = True
        Me.txtStatSACtot.Name = "txtStatSACtot"
        Me.txtStatSACtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatSACtot.TabIndex = 39
        '
        'txtStatSFtot
        '
        Me.txtStatSFtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSFtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatSFtot.Location = New System.Drawing.Point(1094, 179)
        Me.txtStatSFtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSFtot.Multiline = True
        Me.txtStatSFtot.Name = "txtStatSFtot"
        Me.txtStatSFtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatSFtot.TabIndex = 40
        '
        'txtStatHBPtot
        '
        Me.txtStatHBPtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHBPtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHBPtot.Location = New System.Drawing.Point(1163, 179)
        Me.txtStatHBPtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHBPtot.Multiline = True
        Me.txtStatHBPtot.Name = "txtStatHBPtot"
        Me.txtStatHBPtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHBPtot.TabIndex = 41
        '
        'txtStatGIDPtot
        '
        Me.txtStatGIDPtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatGIDPtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatGIDPtot.Location = New System.Drawing.Point(1232, 179)
        Me.txtStatGIDPtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatGIDPtot.Multiline = True
        Me.txtStatGIDPtot.Name = "txtStatGIDPtot"
        Me.txtStatGIDPtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatGIDPtot.TabIndex = 42
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 175)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 72)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Total:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStatABL
        '
        Me.txtStatABL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatABL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatABL.Location = New System.Drawing.Point(266, 251)
        Me.txtStatABL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatABL.Multiline = True
        Me.txtStatABL.Name = "txtStatABL"
        Me.txtStatABL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatABL.TabIndex = 18
        '
        'txtStatHitsL
        '
        Me.txtStatHitsL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHitsL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHitsL.Location = New System.Drawing.Point(404, 251)
        Me.txtStatHitsL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHitsL.Multiline = True
        Me.txtStatHitsL.Name = "txtStatHitsL"
        Me.txtStatHitsL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHitsL.TabIndex = 19
        '
        'txtStatRBIL
        '
        Me.txtStatRBIL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatRBIL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatRBIL.Location = New System.Drawing.Point(473, 251)
        Me.txtStatRBIL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatRBIL.Multiline = True
        Me.txtStatRBIL.Name = "txtStatRBIL"
        Me.txtStatRBIL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatRBIL.TabIndex = 20
        '
        'txtStatDOL
        '
        Me.txtStatDOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatDOL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatDOL.Location = New System.Drawing.Point(542, 251)
        Me.txtStatDOL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatDOL.Multiline = True
        Me.txtStatDOL.Name = "txtStatDOL"
        Me.txtStatDOL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatDOL.TabIndex = 21
        '
        'txtStatTRL
        '
        Me.txtStatTRL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatTRL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatTRL.Location = New System.Drawing.Point(611, 251)
        Me.txtStatTRL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatTRL.Multiline = True
        Me.txtStatTRL.Name = "txtStatTRL"
        Me.txtStatTRL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatTRL.TabIndex = 22
        '
        'txtStatHRL
        '
        Me.txtStatHRL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHRL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHRL.Location = New System.Drawing.Point(680, 251)
        Me.txtStatHRL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHRL.Multiline = True
        Me.txtStatHRL.Name = "txtStatHRL"
        Me.txtStatHRL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHRL.TabIndex = 23
        '
        'txtStatBBL
        '
        Me.txtStatBBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBBL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatBBL.Location = New System.Drawing.Point(749, 251)
        Me.txtStatBBL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBBL.Multiline = True
        Me.txtStatBBL.Name = "txtStatBBL"
        Me.txtStatBBL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatBBL.TabIndex = 24
        '
        'txtStatSOL
        '
        Me.txtStatSOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSOL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatSOL.Location = New System.Drawing.Point(818, 251)
        Me.txtStatSOL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSOL.Multiline = True
        Me.txtStatSOL.Name = "txtStatSOL"
        Me.txtStatSOL.Size = New System.Drawing.Size(61, 64)
        Me.txtStatSOL.TabIndex = 25
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(4, 319)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 72)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "vs RHP:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStatABR
        '
        Me.txtStatABR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatABR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatABR.Location = New System.Drawing.Point(266, 323)
        Me.txtStatABR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatABR.Multiline = True
        Me.txtStatABR.Name = "txtStatABR"
        Me.txtStatABR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatABR.TabIndex = 26
        '
        'txtStatHitsR
        '
        Me.txtStatHitsR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHitsR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHitsR.Location = New System.Drawing.Point(404, 323)
        Me.txtStatHitsR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHitsR.Multiline = True
        Me.txtStatHitsR.Name = "txtStatHitsR"
        Me.txtStatHitsR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHitsR.TabIndex = 27
        '
        'txtStatRBIR
        '
        Me.txtStatRBIR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatRBIR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatRBIR.Location = New System.Drawing.Point(473, 323)
        Me.txtStatRBIR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatRBIR.Multiline = True
        Me.txtStatRBIR.Name = "txtStatRBIR"
        Me.txtStatRBIR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatRBIR.TabIndex = 28
        '
        'txtStatDOR
        '
        Me.txtStatDOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatDOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatDOR.Location = New System.Drawing.Point(542, 323)
        Me.txtStatDOR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatDOR.Multiline = True
        Me.txtStatDOR.Name = "txtStatDOR"
        Me.txtStatDOR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatDOR.TabIndex = 29
        '
        'txtStatTRR
        '
        Me.txtStatTRR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatTRR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatTRR.Location = New System.Drawing.Point(611, 323)
        Me.txtStatTRR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatTRR.Multiline = True
        Me.txtStatTRR.Name = "txtStatTRR"
        Me.txtStatTRR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatTRR.TabIndex = 30
        '
        'txtStatHRR
        '
        Me.txtStatHRR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatHRR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatHRR.Location = New System.Drawing.Point(680, 323)
        Me.txtStatHRR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatHRR.Multiline = True
        Me.txtStatHRR.Name = "txtStatHRR"
        Me.txtStatHRR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatHRR.TabIndex = 31
        '
        'txtStatBBR
        '
        Me.txtStatBBR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBBR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatBBR.Location = New System.Drawing.Point(749, 323)
        Me.txtStatBBR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBBR.Multiline = True
        Me.txtStatBBR.Name = "txtStatBBR"
        Me.txtStatBBR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatBBR.TabIndex = 32
        '
        'txtStatSOR
        '
        Me.txtStatSOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSOR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatSOR.Location = New System.Drawing.Point(818, 323)
        Me.txtStatSOR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSOR.Multiline = True
        Me.txtStatSOR.Name = "txtStatSOR"
        Me.txtStatSOR.Size = New System.Drawing.Size(61, 64)
        Me.txtStatSOR.TabIndex = 33
        '
        'txtAddAB
        '
        Me.txtAddAB.BackColor = System.Drawing.Color.MintCream
        Me.txtAddAB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddAB.Location = New System.Drawing.Point(266, 395)
        Me.txtAddAB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddAB.Multiline = True
        Me.txtAddAB.Name = "txtAddAB"
        Me.txtAddAB.Size = New System.Drawing.Size(61, 64)
        Me.txtAddAB.TabIndex = 2
        '
        'txtAddRuns
        '
        Me.txtAddRuns.BackColor = System.Drawing.Color.MintCream
        Me.txtAddRuns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddRuns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddRuns.Location = New System.Drawing.Point(335, 395)
        Me.txtAddRuns.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddRuns.Multiline = True
        Me.txtAddRuns.Name = "txtAddRuns"
        Me.txtAddRuns.Size = New System.Drawing.Size(61, 64)
        Me.txtAddRuns.TabIndex = 3
        '
        'txtAddHits
        '
        Me.txtAddHits.BackColor = System.Drawing.Color.MintCream
        Me.txtAddHits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddHits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddHits.Location = New System.Drawing.Point(404, 395)
        Me.txtAddHits.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddHits.Multiline = True
        Me.txtAddHits.Name = "txtAddHits"
        Me.txtAddHits.Size = New System.Drawing.Size(61, 64)
        Me.txtAddHits.TabIndex = 4
        '
        'txtAddRBI
        '
        Me.txtAddRBI.BackColor = System.Drawing.Color.MintCream
        Me.txtAddRBI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddRBI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddRBI.Location = New System.Drawing.Point(473, 395)
        Me.txtAddRBI.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddRBI.Multiline = True
        Me.txtAddRBI.Name = "txtAddRBI"
        Me.txtAddRBI.Size = New System.Drawing.Size(61, 64)
        Me.txtAddRBI.TabIndex = 5
        '
        'txtAddDO
        '
        Me.txtAddDO.BackColor = System.Drawing.Color.MintCream
        Me.txtAddDO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddDO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddDO.Location = New System.Drawing.Point(542, 395)
        Me.txtAddDO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddDO.Multiline = True
        Me.txtAddDO.Name = "txtAddDO"
        Me.txtAddDO.Size = New System.Drawing.Size(61, 64)
        Me.txtAddDO.TabIndex = 6
        '
        'txtAddTR
        '
        Me.txtAddTR.BackColor = System.Drawing.Color.MintCream
        Me.txtAddTR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddTR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddTR.Location = New System.Drawing.Point(611, 395)
        Me.txtAddTR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddTR.Multiline = True
        Me.txtAddTR.Name = "txtAddTR"
        Me.txtAddTR.Size = New System.Drawing.Size(61, 64)
        Me.txtAddTR.TabIndex = 7
        '
        'txtAddHR
        '
        Me.txtAddHR.BackColor = System.Drawing.Color.MintCream
        Me.txtAddHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddHR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddHR.Location = New System.Drawing.Point(680, 395)
        Me.txtAddHR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddHR.Multiline = True
        Me.txtAddHR.Name = "txtAddHR"
        Me.txtAddHR.Size = New System.Drawing.Size(61, 64)
        Me.txtAddHR.TabIndex = 8
        '
        'txtAddBB
        '
        Me.txtAddBB.BackColor = System.Drawing.Color.MintCream
        Me.txtAddBB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddBB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddBB.Location = New System.Drawing.Point(749, 395)
        Me.txtAddBB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddBB.Multiline = True
        Me.txtAddBB.Name = "txtAddBB"
        Me.txtAddBB.Size = New System.Drawing.Size(61, 64)
        Me.txtAddBB.TabIndex = 9
        '
        'txtAddSO
        '
        Me.txtAddSO.BackColor = System.Drawing.Color.MintCream
        Me.txtAddSO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddSO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddSO.Location = New System.Drawing.Point(818, 395)
        Me.txtAddSO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddSO.Multiline = True
        Me.txtAddSO.Name = "txtAddSO"
        Me.txtAddSO.Size = New System.Drawing.Size(61, 64)
        Me.txtAddSO.TabIndex = 10
        '
        'txtAddSB
        '
        Me.txtAddSB.BackColor = System.Drawing.Color.MintCream
        Me.txtAddSB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddSB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddSB.Location = New System.Drawing.Point(887, 395)
        Me.txtAddSB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddSB.Multiline = True
        Me.txtAddSB.Name = "txtAddSB"
        Me.txtAddSB.Size = New System.Drawing.Size(61, 64)
        Me.txtAddSB.TabIndex = 11
        '
        'txtAddCS
        '
        Me.txtAddCS.BackColor = System.Drawing.Color.MintCream
        Me.txtAddCS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddCS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddCS.Location = New System.Drawing.Point(956, 395)
        Me.txtAddCS.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddCS.Multiline = True
        Me.txtAddCS.Name = "txtAddCS"
        Me.txtAddCS.Size = New System.Drawing.Size(61, 64)
        Me.txtAddCS.TabIndex = 12
        '
        'txtAddSAC
        '
        Me.txtAddSAC.BackColor = System.Drawing.Color.MintCream
        Me.txtAddSAC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddSAC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddSAC.Location = New System.Drawing.Point(1025, 395)
        Me.txtAddSAC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddSAC.Multiline = True
        Me.txtAddSAC.Name = "txtAddSAC"
        Me.txtAddSAC.Size = New System.Drawing.Size(61, 64)
        Me.txtAddSAC.TabIndex = 13
        '
        'txtAddSF
        '
        Me.txtAddSF.BackColor = System.Drawing.Color.MintCream
        Me.txtAddSF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddSF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddSF.Location = New System.Drawing.Point(1094, 395)
        Me.txtAddSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddSF.Multiline = True
        Me.txtAddSF.Name = "txtAddSF"
        Me.txtAddSF.Size = New System.Drawing.Size(61, 64)
        Me.txtAddSF.TabIndex = 14
        '
        'txtAddHBP
        '
        Me.txtAddHBP.BackColor = System.Drawing.Color.MintCream
        Me.txtAddHBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddHBP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddHBP.Location = New System.Drawing.Point(1163, 395)
        Me.txtAddHBP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddHBP.Multiline = True
        Me.txtAddHBP.Name = "txtAddHBP"
        Me.txtAddHBP.Size = New System.Drawing.Size(61, 64)
        Me.txtAddHBP.TabIndex = 15
        '
        'txtAddGIDP
        '
        Me.txtAddGIDP.BackColor = System.Drawing.Color.MintCream
        Me.txtAddGIDP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddGIDP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddGIDP.Location = New System.Drawing.Point(1232, 395)
        Me.txtAddGIDP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddGIDP.Multiline = True
        Me.txtAddGIDP.Name = "txtAddGIDP"
        Me.txtAddGIDP.Size = New System.Drawing.Size(61, 64)
        Me.txtAddGIDP.TabIndex = 16
        '
        'btnAddtoStats
        '
        Me.btnAddtoStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAddtoStats.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnAddtoStats.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnAddtoStats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddtoStats.Location = New System.Drawing.Point(1301, 395)
        Me.btnAddtoStats.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddtoStats.Name = "btnAddtoStats"
        Me.btnAddtoStats.Size = New System.Drawing.Size(61, 64)
        Me.btnAddtoStats.TabIndex = 17
        Me.btnAddtoStats.Text = "Add"
        Me.ToolTip2.SetToolTip(Me.btnAddtoStats, "Add")
        Me.btnAddtoStats.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 391)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 72)
        Me.Label19.TabIndex = 50
        Me.Label19.Text = "Add to Totals:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 6)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.rdoAddToLeft, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.rdoAddToRight, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(956, 467)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(406, 95)
        Me.TableLayoutPanel2.TabIndex = 52
        '
        'rdoAddToLeft
        '
        Me.rdoAddToLeft.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoAddToLeft.AutoSize = True
        Me.rdoAddToLeft.Location = New System.Drawing.Point(4, 4)
        Me.rdoAddToLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoAddToLeft.Name = "rdoAddToLeft"
        Me.rdoAddToLeft.Size = New System.Drawing.Size(195, 87)
        Me.rdoAddToLeft.TabIndex = 0
        Me.rdoAddToLeft.Text = "Add to Left"
        Me.rdoAddToLeft.UseVisualStyleBackColor = True
        '
        'rdoAddToRight
        '
        Me.rdoAddToRight.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rdoAddToRight.AutoSize = True
        Me.rdoAddToRight.Checked = True
        Me.rdoAddToRight.Location = New System.Drawing.Point(207, 4)
        Me.rdoAddToRight.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoAddToRight.Name = "rdoAddToRight"
        Me.rdoAddToRight.Size = New System.Drawing.Size(195, 87)
        Me.rdoAddToRight.TabIndex = 1
        Me.rdoAddToRight.TabStop = True
        Me.rdoAddToRight.Text = "Add to Right"
        Me.rdoAddToRight.UseVisualStyleBackColor = True
        '
        'btnSaveHandStats
        '
        Me.btnSaveHandStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSaveHandStats.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnSaveHandStats.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnSaveHandStats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveHandStats.Image = CType(resources.GetObject("btnSaveHandStats.Image"), System.Drawing.Image)
        Me.btnSaveHandStats.Location = New System.Drawing.Point(1301, 179)
        Me.btnSaveHandStats.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveHandStats.Name = "btnSaveHandStats"
        Me.btnSaveHandStats.Size = New System.Drawing.Size(61, 64)
        Me.btnSaveHandStats.TabIndex = 43
        Me.ToolTip2.SetToolTip(Me.btnSaveHandStats, "Save")
        Me.btnSaveHandStats.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(128, 103)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(61, 72)
        Me.Label40.TabIndex = 70
        Me.Label40.Text = "G"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtStatGtot
        '
        Me.txtStatGtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatGtot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatGtot.Location = New System.Drawing.Point(128, 179)
        Me.txtStatGtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatGtot.Multiline = True
        Me.txtStatGtot.Name = "txtStatGtot"
        Me.txtStatGtot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatGtot.TabIndex = 34
        '
        'txtAddG
        '
        Me.txtAddG.BackColor = System.Drawing.Color.MintCream
        Me.txtAddG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddG.Location = New System.Drawing.Point(128, 395)
        Me.txtAddG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddG.Multiline = True
        Me.txtAddG.Name = "txtAddG"
        Me.txtAddG.Size = New System.Drawing.Size(61, 64)
        Me.txtAddG.TabIndex = 0
        '
        'txtStatGStot
        '
        Me.txtStatGStot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatGStot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtStatGStot.Location = New System.Drawing.Point(197, 179)
        Me.txtStatGStot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatGStot.Multiline = True
        Me.txtStatGStot.Name = "txtStatGStot"
        Me.txtStatGStot.Size = New System.Drawing.Size(61, 64)
        Me.txtStatGStot.TabIndex = 35
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(197, 103)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(61, 72)
        Me.Label49.TabIndex = 73
        Me.Label49.Text = "GS"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtAddGS
        '
        Me.txtAddGS.BackColor = System.Drawing.Color.MintCream
        Me.txtAddGS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddGS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAddGS.Location = New System.Drawing.Point(197, 395)
        Me.txtAddGS.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddGS.Multiline = True
        Me.txtAddGS.Name = "txtAddGS"
        Me.txtAddGS.Size = New System.Drawing.Size(61, 64)
        Me.txtAddGS.TabIndex = 1
        '
        'chkAllowMultipleEdits
        '
        Me.chkAllowMultipleEdits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAllowMultipleEdits.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkAllowMultipleEdits, 8)
        Me.chkAllowMultipleEdits.Location = New System.Drawing.Point(818, 4)
        Me.chkAllowMultipleEdits.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAllowMultipleEdits.Name = "chkAllowMultipleEdits"
        Me.chkAllowMultipleEdits.Size = New System.Drawing.Size(544, 95)
        Me.chkAllowMultipleEdits.TabIndex = 71
        Me.chkAllowMultipleEdits.Text = "Allow Multiple Edits for Single Players"
        Me.chkAllowMultipleEdits.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Thistle
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1392, 884)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Pitching Editor"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 23
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.140845!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.41855!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0.5078247!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 2.031299!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 4.415867!))
        Me.TableLayoutPanel3.Controls.Add(Me.cboPitcher, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label23, 8, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label24, 9, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label25, 10, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label26, 11, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label27, 12, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label28, 13, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label29, 14, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label30, 15, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label35, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHits, 6, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPRuns, 7, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPER, 8, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPBB, 9, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPSO, 10, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHR, 11, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHB, 12, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatWins, 13, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatLoss, 14, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatSaves, 15, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatBF, 16, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPitch, 17, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label36, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPBBL, 9, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPSOL, 10, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHRL, 11, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHBL, 12, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.Label37, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPBBR, 9, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPSOR, 10, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHRR, 11, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHBR, 12, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPHits, 6, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPRuns, 7, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPER, 8, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPBB, 9, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPSO, 10, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPHR, 11, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPHB, 12, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddWins, 13, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddLoss, 14, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddSaves, 15, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddBF, 16, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPitch, 17, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.btnAddtoStatsP, 22, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label38, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSaveHandStatsP, 22, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.Label20, 6, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHitsL, 6, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPHitsR, 6, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label21, 7, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label31, 16, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label32, 17, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatBFL, 16, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatBFR, 16, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPitchL, 17, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPitchR, 17, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.Label33, 18, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label34, 19, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatWP, 18, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatBK, 19, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddWP, 18, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddBK, 19, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label22, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label42, 4, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label39, 4, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatIPBigTot, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatIPSmallTot, 5, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddIPBig, 3, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddIPSmall, 5, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.Label41, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label43, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPGtot, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatPGStot, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPG, 1, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddPGS, 2, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.chkAllowMultipleEditsP, 15, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label47, 20, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.Label48, 21, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatCG, 20, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtStatSHO, 21, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddSHO, 21, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.txtAddCG, 20, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.rdoAddToLeftP, 17, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.rdoAddToRightP, 20, 6)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 9
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.76471!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235293!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235293!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235293!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235293!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.235293!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.76471!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.76471!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 23.52941!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1392, 884)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'cboPitcher
        '
        Me.cboPitcher.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.SetColumnSpan(Me.cboPitcher, 8)
        Me.cboPitcher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPitcher.FormattingEnabled = True
        Me.cboPitcher.Location = New System.Drawing.Point(4, 4)
        Me.cboPitcher.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPitcher.Name = "cboPitcher"
        Me.cboPitcher.Size = New System.Drawing.Size(459, 33)
        Me.cboPitcher.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(471, 104)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 72)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "ER"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label24
        '
        Me.Label24.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(532, 104)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 72)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "BB"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label25
        '
        Me.Label25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(593, 104)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 72)
        Me.Label25.TabIndex = 9
        Me.Label25.Text = "SO"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label26
        '
        Me.Label26.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(654, 104)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(53, 72)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "HR"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
