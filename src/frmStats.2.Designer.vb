Partial Class frmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStats))
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(715, 104)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 72)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "HB"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label28
        '
        Me.Label28.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(776, 104)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 72)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "W"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label29
        '
        Me.Label29.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(837, 104)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(53, 72)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "L"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label30
        '
        Me.Label30.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(898, 104)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 72)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Sv"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label35
        '
        Me.Label35.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 248)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(119, 72)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "vs LHB:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStatPHits
        '
        Me.txtStatPHits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHits.Location = New System.Drawing.Point(349, 180)
        Me.txtStatPHits.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHits.Multiline = True
        Me.txtStatPHits.Name = "txtStatPHits"
        Me.txtStatPHits.ReadOnly = True
        Me.txtStatPHits.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHits.TabIndex = 4
        '
        'txtStatPRuns
        '
        Me.txtStatPRuns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPRuns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPRuns.Location = New System.Drawing.Point(410, 180)
        Me.txtStatPRuns.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPRuns.Multiline = True
        Me.txtStatPRuns.Name = "txtStatPRuns"
        Me.txtStatPRuns.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPRuns.TabIndex = 5
        '
        'txtStatPER
        '
        Me.txtStatPER.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPER.Location = New System.Drawing.Point(471, 180)
        Me.txtStatPER.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPER.Multiline = True
        Me.txtStatPER.Name = "txtStatPER"
        Me.txtStatPER.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPER.TabIndex = 6
        '
        'txtStatPBB
        '
        Me.txtStatPBB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPBB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPBB.Location = New System.Drawing.Point(532, 180)
        Me.txtStatPBB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPBB.Multiline = True
        Me.txtStatPBB.Name = "txtStatPBB"
        Me.txtStatPBB.ReadOnly = True
        Me.txtStatPBB.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPBB.TabIndex = 7
        '
        'txtStatPSO
        '
        Me.txtStatPSO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPSO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPSO.Location = New System.Drawing.Point(593, 180)
        Me.txtStatPSO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPSO.Multiline = True
        Me.txtStatPSO.Name = "txtStatPSO"
        Me.txtStatPSO.ReadOnly = True
        Me.txtStatPSO.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPSO.TabIndex = 8
        '
        'txtStatPHR
        '
        Me.txtStatPHR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHR.Location = New System.Drawing.Point(654, 180)
        Me.txtStatPHR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHR.Multiline = True
        Me.txtStatPHR.Name = "txtStatPHR"
        Me.txtStatPHR.ReadOnly = True
        Me.txtStatPHR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHR.TabIndex = 9
        '
        'txtStatPHB
        '
        Me.txtStatPHB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHB.Location = New System.Drawing.Point(715, 180)
        Me.txtStatPHB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHB.Multiline = True
        Me.txtStatPHB.Name = "txtStatPHB"
        Me.txtStatPHB.ReadOnly = True
        Me.txtStatPHB.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHB.TabIndex = 10
        '
        'txtStatWins
        '
        Me.txtStatWins.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatWins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatWins.Location = New System.Drawing.Point(776, 180)
        Me.txtStatWins.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatWins.Multiline = True
        Me.txtStatWins.Name = "txtStatWins"
        Me.txtStatWins.Size = New System.Drawing.Size(53, 64)
        Me.txtStatWins.TabIndex = 11
        '
        'txtStatLoss
        '
        Me.txtStatLoss.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatLoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatLoss.Location = New System.Drawing.Point(837, 180)
        Me.txtStatLoss.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatLoss.Multiline = True
        Me.txtStatLoss.Name = "txtStatLoss"
        Me.txtStatLoss.Size = New System.Drawing.Size(53, 64)
        Me.txtStatLoss.TabIndex = 12
        '
        'txtStatSaves
        '
        Me.txtStatSaves.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatSaves.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatSaves.Location = New System.Drawing.Point(898, 180)
        Me.txtStatSaves.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatSaves.Multiline = True
        Me.txtStatSaves.Name = "txtStatSaves"
        Me.txtStatSaves.Size = New System.Drawing.Size(53, 64)
        Me.txtStatSaves.TabIndex = 13
        '
        'txtStatBF
        '
        Me.txtStatBF.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatBF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBF.Location = New System.Drawing.Point(959, 180)
        Me.txtStatBF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBF.Multiline = True
        Me.txtStatBF.Name = "txtStatBF"
        Me.txtStatBF.ReadOnly = True
        Me.txtStatBF.Size = New System.Drawing.Size(53, 64)
        Me.txtStatBF.TabIndex = 14
        '
        'txtStatPitch
        '
        Me.txtStatPitch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPitch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPitch.Location = New System.Drawing.Point(1020, 180)
        Me.txtStatPitch.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPitch.Multiline = True
        Me.txtStatPitch.Name = "txtStatPitch"
        Me.txtStatPitch.ReadOnly = True
        Me.txtStatPitch.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPitch.TabIndex = 15
        '
        'Label36
        '
        Me.Label36.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(4, 176)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(119, 72)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Total:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStatPBBL
        '
        Me.txtStatPBBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPBBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPBBL.Location = New System.Drawing.Point(532, 252)
        Me.txtStatPBBL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPBBL.Multiline = True
        Me.txtStatPBBL.Name = "txtStatPBBL"
        Me.txtStatPBBL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPBBL.TabIndex = 22
        '
        'txtStatPSOL
        '
        Me.txtStatPSOL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPSOL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPSOL.Location = New System.Drawing.Point(593, 252)
        Me.txtStatPSOL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPSOL.Multiline = True
        Me.txtStatPSOL.Name = "txtStatPSOL"
        Me.txtStatPSOL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPSOL.TabIndex = 23
        '
        'txtStatPHRL
        '
        Me.txtStatPHRL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHRL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHRL.Location = New System.Drawing.Point(654, 252)
        Me.txtStatPHRL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHRL.Multiline = True
        Me.txtStatPHRL.Name = "txtStatPHRL"
        Me.txtStatPHRL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHRL.TabIndex = 24
        '
        'txtStatPHBL
        '
        Me.txtStatPHBL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHBL.Location = New System.Drawing.Point(715, 252)
        Me.txtStatPHBL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHBL.Multiline = True
        Me.txtStatPHBL.Name = "txtStatPHBL"
        Me.txtStatPHBL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHBL.TabIndex = 25
        '
        'Label37
        '
        Me.Label37.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(4, 320)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(119, 72)
        Me.Label37.TabIndex = 41
        Me.Label37.Text = "vs RHB:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtStatPBBR
        '
        Me.txtStatPBBR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPBBR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPBBR.Location = New System.Drawing.Point(532, 324)
        Me.txtStatPBBR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPBBR.Multiline = True
        Me.txtStatPBBR.Name = "txtStatPBBR"
        Me.txtStatPBBR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPBBR.TabIndex = 29
        '
        'txtStatPSOR
        '
        Me.txtStatPSOR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPSOR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPSOR.Location = New System.Drawing.Point(593, 324)
        Me.txtStatPSOR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPSOR.Multiline = True
        Me.txtStatPSOR.Name = "txtStatPSOR"
        Me.txtStatPSOR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPSOR.TabIndex = 30
        '
        'txtStatPHRR
        '
        Me.txtStatPHRR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHRR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHRR.Location = New System.Drawing.Point(654, 324)
        Me.txtStatPHRR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHRR.Multiline = True
        Me.txtStatPHRR.Name = "txtStatPHRR"
        Me.txtStatPHRR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHRR.TabIndex = 31
        '
        'txtStatPHBR
        '
        Me.txtStatPHBR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHBR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHBR.Location = New System.Drawing.Point(715, 324)
        Me.txtStatPHBR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHBR.Multiline = True
        Me.txtStatPHBR.Name = "txtStatPHBR"
        Me.txtStatPHBR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHBR.TabIndex = 32
        '
        'txtAddPHits
        '
        Me.txtAddPHits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPHits.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPHits.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPHits.Location = New System.Drawing.Point(349, 396)
        Me.txtAddPHits.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPHits.Multiline = True
        Me.txtAddPHits.Name = "txtAddPHits"
        Me.txtAddPHits.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPHits.TabIndex = 39
        '
        'txtAddPRuns
        '
        Me.txtAddPRuns.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPRuns.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPRuns.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPRuns.Location = New System.Drawing.Point(410, 396)
        Me.txtAddPRuns.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPRuns.Multiline = True
        Me.txtAddPRuns.Name = "txtAddPRuns"
        Me.txtAddPRuns.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPRuns.TabIndex = 40
        '
        'txtAddPER
        '
        Me.txtAddPER.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPER.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPER.Location = New System.Drawing.Point(471, 396)
        Me.txtAddPER.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPER.Multiline = True
        Me.txtAddPER.Name = "txtAddPER"
        Me.txtAddPER.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPER.TabIndex = 41
        '
        'txtAddPBB
        '
        Me.txtAddPBB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPBB.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPBB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPBB.Location = New System.Drawing.Point(532, 396)
        Me.txtAddPBB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPBB.Multiline = True
        Me.txtAddPBB.Name = "txtAddPBB"
        Me.txtAddPBB.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPBB.TabIndex = 42
        '
        'txtAddPSO
        '
        Me.txtAddPSO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPSO.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPSO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPSO.Location = New System.Drawing.Point(593, 396)
        Me.txtAddPSO.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPSO.Multiline = True
        Me.txtAddPSO.Name = "txtAddPSO"
        Me.txtAddPSO.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPSO.TabIndex = 43
        '
        'txtAddPHR
        '
        Me.txtAddPHR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPHR.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPHR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPHR.Location = New System.Drawing.Point(654, 396)
        Me.txtAddPHR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPHR.Multiline = True
        Me.txtAddPHR.Name = "txtAddPHR"
        Me.txtAddPHR.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPHR.TabIndex = 44
        '
        'txtAddPHB
        '
        Me.txtAddPHB.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPHB.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPHB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPHB.Location = New System.Drawing.Point(715, 396)
        Me.txtAddPHB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPHB.Multiline = True
        Me.txtAddPHB.Name = "txtAddPHB"
        Me.txtAddPHB.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPHB.TabIndex = 45
        '
        'txtAddWins
        '
        Me.txtAddWins.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddWins.BackColor = System.Drawing.Color.MintCream
        Me.txtAddWins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddWins.Location = New System.Drawing.Point(776, 396)
        Me.txtAddWins.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddWins.Multiline = True
        Me.txtAddWins.Name = "txtAddWins"
        Me.txtAddWins.Size = New System.Drawing.Size(53, 64)
        Me.txtAddWins.TabIndex = 46
        '
        'txtAddLoss
        '
        Me.txtAddLoss.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddLoss.BackColor = System.Drawing.Color.MintCream
        Me.txtAddLoss.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddLoss.Location = New System.Drawing.Point(837, 396)
        Me.txtAddLoss.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddLoss.Multiline = True
        Me.txtAddLoss.Name = "txtAddLoss"
        Me.txtAddLoss.Size = New System.Drawing.Size(53, 64)
        Me.txtAddLoss.TabIndex = 47
        '
        'txtAddSaves
        '
        Me.txtAddSaves.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddSaves.BackColor = System.Drawing.Color.MintCream
        Me.txtAddSaves.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddSaves.Location = New System.Drawing.Point(898, 396)
        Me.txtAddSaves.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddSaves.Multiline = True
        Me.txtAddSaves.Name = "txtAddSaves"
        Me.txtAddSaves.Size = New System.Drawing.Size(53, 64)
        Me.txtAddSaves.TabIndex = 48
        '
        'txtAddBF
        '
        Me.txtAddBF.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddBF.BackColor = System.Drawing.Color.MintCream
        Me.txtAddBF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddBF.Location = New System.Drawing.Point(959, 396)
        Me.txtAddBF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddBF.Multiline = True
        Me.txtAddBF.Name = "txtAddBF"
        Me.txtAddBF.Size = New System.Drawing.Size(53, 64)
        Me.txtAddBF.TabIndex = 49
        '
        'txtAddPitch
        '
        Me.txtAddPitch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPitch.BackColor = System.Drawing.Color.MintCream
        Me.txtAddPitch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddPitch.Location = New System.Drawing.Point(1020, 396)
        Me.txtAddPitch.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddPitch.Multiline = True
        Me.txtAddPitch.Name = "txtAddPitch"
        Me.txtAddPitch.Size = New System.Drawing.Size(53, 64)
        Me.txtAddPitch.TabIndex = 50
        '
        'btnAddtoStatsP
        '
        Me.btnAddtoStatsP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddtoStatsP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnAddtoStatsP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnAddtoStatsP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddtoStatsP.Location = New System.Drawing.Point(1325, 396)
        Me.btnAddtoStatsP.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddtoStatsP.Name = "btnAddtoStatsP"
        Me.btnAddtoStatsP.Size = New System.Drawing.Size(63, 64)
        Me.btnAddtoStatsP.TabIndex = 55
        Me.btnAddtoStatsP.Text = "Add"
        Me.ToolTip2.SetToolTip(Me.btnAddtoStatsP, "Add")
        Me.btnAddtoStatsP.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(4, 392)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(119, 72)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "Add to Totals:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnSaveHandStatsP
        '
        Me.btnSaveHandStatsP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveHandStatsP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.btnSaveHandStatsP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Chartreuse
        Me.btnSaveHandStatsP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveHandStatsP.Image = CType(resources.GetObject("btnSaveHandStatsP.Image"), System.Drawing.Image)
        Me.btnSaveHandStatsP.Location = New System.Drawing.Point(1325, 180)
        Me.btnSaveHandStatsP.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSaveHandStatsP.Name = "btnSaveHandStatsP"
        Me.btnSaveHandStatsP.Size = New System.Drawing.Size(63, 64)
        Me.btnSaveHandStatsP.TabIndex = 20
        Me.ToolTip2.SetToolTip(Me.btnSaveHandStatsP, "Save")
        Me.btnSaveHandStatsP.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(349, 104)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 72)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Hits"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtStatPHitsL
        '
        Me.txtStatPHitsL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHitsL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHitsL.Location = New System.Drawing.Point(349, 252)
        Me.txtStatPHitsL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHitsL.Multiline = True
        Me.txtStatPHitsL.Name = "txtStatPHitsL"
        Me.txtStatPHitsL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHitsL.TabIndex = 21
        '
        'txtStatPHitsR
        '
        Me.txtStatPHitsR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPHitsR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPHitsR.Location = New System.Drawing.Point(349, 324)
        Me.txtStatPHitsR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPHitsR.Multiline = True
        Me.txtStatPHitsR.Name = "txtStatPHitsR"
        Me.txtStatPHitsR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPHitsR.TabIndex = 28
        '
        'Label21
        '
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(410, 104)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 72)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "R"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label31
        '
        Me.Label31.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(959, 104)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 72)
        Me.Label31.TabIndex = 74
        Me.Label31.Text = "BF"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label32
        '
        Me.Label32.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(1020, 104)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(53, 72)
        Me.Label32.TabIndex = 75
        Me.Label32.Text = "Pitch"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtStatBFL
        '
        Me.txtStatBFL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatBFL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBFL.Location = New System.Drawing.Point(959, 252)
        Me.txtStatBFL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBFL.Multiline = True
        Me.txtStatBFL.Name = "txtStatBFL"
        Me.txtStatBFL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatBFL.TabIndex = 26
        '
        'txtStatBFR
        '
        Me.txtStatBFR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatBFR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBFR.Location = New System.Drawing.Point(959, 324)
        Me.txtStatBFR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBFR.Multiline = True
        Me.txtStatBFR.Name = "txtStatBFR"
        Me.txtStatBFR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatBFR.TabIndex = 33
        '
        'txtStatPitchL
        '
        Me.txtStatPitchL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPitchL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPitchL.Location = New System.Drawing.Point(1020, 252)
        Me.txtStatPitchL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPitchL.Multiline = True
        Me.txtStatPitchL.Name = "txtStatPitchL"
        Me.txtStatPitchL.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPitchL.TabIndex = 27
        '
        'txtStatPitchR
        '
        Me.txtStatPitchR.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPitchR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPitchR.Location = New System.Drawing.Point(1020, 324)
        Me.txtStatPitchR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPitchR.Multiline = True
        Me.txtStatPitchR.Name = "txtStatPitchR"
        Me.txtStatPitchR.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPitchR.TabIndex = 34
        '
        'Label33
        '
        Me.Label33.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(1081, 104)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 72)
        Me.Label33.TabIndex = 76
        Me.Label33.Text = "WP"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label34
        '
        Me.Label34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(1142, 104)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 72)
        Me.Label34.TabIndex = 77
        Me.Label34.Text = "BK"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtStatWP
        '
        Me.txtStatWP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatWP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatWP.Location = New System.Drawing.Point(1081, 180)
        Me.txtStatWP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatWP.Multiline = True
        Me.txtStatWP.Name = "txtStatWP"
        Me.txtStatWP.Size = New System.Drawing.Size(53, 64)
        Me.txtStatWP.TabIndex = 16
        '
        'txtStatBK
        '
        Me.txtStatBK.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatBK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatBK.Location = New System.Drawing.Point(1142, 180)
        Me.txtStatBK.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatBK.Multiline = True
        Me.txtStatBK.Name = "txtStatBK"
        Me.txtStatBK.Size = New System.Drawing.Size(53, 64)
        Me.txtStatBK.TabIndex = 17
        '
        'txtAddWP
        '
        Me.txtAddWP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddWP.BackColor = System.Drawing.Color.MintCream
        Me.txtAddWP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddWP.Location = New System.Drawing.Point(1081, 396)
        Me.txtAddWP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddWP.Multiline = True
        Me.txtAddWP.Name = "txtAddWP"
        Me.txtAddWP.Size = New System.Drawing.Size(53, 64)
        Me.txtAddWP.TabIndex = 51
        '
        'txtAddBK
        '
        Me.txtAddBK.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddBK.BackColor = System.Drawing.Color.MintCream
        Me.txtAddBK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddBK.Location = New System.Drawing.Point(1142, 396)
        Me.txtAddBK.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddBK.Multiline = True
        Me.txtAddBK.Name = "txtAddBK"
        Me.txtAddBK.Size = New System.Drawing.Size(53, 64)
        Me.txtAddBK.TabIndex = 52
        '
        'Label22
        '
        Me.Label22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.TableLayoutPanel3.SetColumnSpan(Me.Label22, 3)
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(253, 104)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 72)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "IP"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label42
        '
        Me.Label42.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(314, 392)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(1, 72)
        Me.Label42.TabIndex = 36
        Me.Label42.Text = "."
        '
        'Label39
        '
        Me.Label39.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(314, 176)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(1, 72)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "."
        '
        'txtStatIPBigTot
        '
        Me.txtStatIPBigTot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatIPBigTot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatIPBigTot.Location = New System.Drawing.Point(253, 180)
        Me.txtStatIPBigTot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatIPBigTot.Multiline = True
        Me.txtStatIPBigTot.Name = "txtStatIPBigTot"
        Me.txtStatIPBigTot.Size = New System.Drawing.Size(53, 64)
        Me.txtStatIPBigTot.TabIndex = 2
        Me.txtStatIPBigTot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStatIPSmallTot
        '
        Me.txtStatIPSmallTot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatIPSmallTot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatIPSmallTot.Location = New System.Drawing.Point(317, 180)
        Me.txtStatIPSmallTot.Margin = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.txtStatIPSmallTot.Multiline = True
        Me.txtStatIPSmallTot.Name = "txtStatIPSmallTot"
        Me.txtStatIPSmallTot.Size = New System.Drawing.Size(24, 64)
        Me.txtStatIPSmallTot.TabIndex = 3
        '
        'txtAddIPBig
        '
        Me.txtAddIPBig.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddIPBig.BackColor = System.Drawing.Color.MintCream
        Me.txtAddIPBig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddIPBig.Location = New System.Drawing.Point(253, 396)
        Me.txtAddIPBig.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddIPBig.Multiline = True
        Me.txtAddIPBig.Name = "txtAddIPBig"
        Me.txtAddIPBig.Size = New System.Drawing.Size(53, 64)
        Me.txtAddIPBig.TabIndex = 37
        Me.txtAddIPBig.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddIPSmall
        '
        Me.txtAddIPSmall.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddIPSmall.BackColor = System.Drawing.Color.MintCream
        Me.txtAddIPSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddIPSmall.Location = New System.Drawing.Point(317, 396)
        Me.txtAddIPSmall.Margin = New System.Windows.Forms.Padding(0, 4, 4, 4)
        Me.txtAddIPSmall.Multiline = True
        Me.txtAddIPSmall.Name = "txtAddIPSmall"
        Me.txtAddIPSmall.Size = New System.Drawing.Size(24, 64)
        Me.txtAddIPSmall.TabIndex = 38
        '
        'Label41
        '
        Me.Label41.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(131, 104)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 72)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "G"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label43
        '
        Me.Label43.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(192, 104)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 72)
        Me.Label43.TabIndex = 79
        Me.Label43.Text = "GS"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtStatPGtot
        '
        Me.txtStatPGtot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPGtot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPGtot.Location = New System.Drawing.Point(131, 180)
        Me.txtStatPGtot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPGtot.Multiline = True
        Me.txtStatPGtot.Name = "txtStatPGtot"
        Me.txtStatPGtot.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPGtot.TabIndex = 0
        '
        'txtStatPGStot
        '
        Me.txtStatPGStot.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatPGStot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatPGStot.Location = New System.Drawing.Point(192, 180)
        Me.txtStatPGStot.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStatPGStot.Multiline = True
        Me.txtStatPGStot.Name = "txtStatPGStot"
        Me.txtStatPGStot.Size = New System.Drawing.Size(53, 64)
        Me.txtStatPGStot.TabIndex = 1
        '
        'txtAddPG
        '
        Me.txtAddPG.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddPG.BackColor = System.Drawing.Color.MintCream
    End Sub
End Class
