Partial Class frmDataImporter
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewPlayerFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tbBtnExit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnOpen = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnRegular = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnMasterImport = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnTeamImport = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnTeamInitials = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnCERA = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnGmStarters = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnRosters = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnLineupSlots = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnDefense = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnWPPB = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnWLS = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnManagerProfile = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnLahmanHit = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnLahmanPitch = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnLahmanField = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnXtraBaseTaken = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnImport = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnUBR = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnUZR = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnFX = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnSprintSpeed = New System.Windows.Forms.ToolStripButton()
        Me.tbBtnCG = New System.Windows.Forms.ToolStripButton()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.tbTxtInfo = New System.Windows.Forms.ToolStripTextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.txtSeason = New System.Windows.Forms.TextBox()
        Me.txtGames = New System.Windows.Forms.TextBox()
        Me.txtFoundLabels = New System.Windows.Forms.TextBox()
        Me.txtNameless = New System.Windows.Forms.TextBox()
        Me.chkAddNewPlayers = New System.Windows.Forms.CheckBox()
        Me.chkAddToStats = New System.Windows.Forms.CheckBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.chkFoundLabels = New System.Windows.Forms.CheckedListBox()
        Me.List1 = New System.Windows.Forms.CheckedListBox()
        Me.List2 = New System.Windows.Forms.CheckedListBox()
        Me.List3 = New System.Windows.Forms.CheckedListBox()
        Me.List4 = New System.Windows.Forms.CheckedListBox()
        Me.List5 = New System.Windows.Forms.CheckedListBox()
        Me.List6 = New System.Windows.Forms.CheckedListBox()
        Me.List7 = New System.Windows.Forms.CheckedListBox()
        Me.List8 = New System.Windows.Forms.CheckedListBox()
        Me.List9 = New System.Windows.Forms.CheckedListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewPlayerFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        '
        'CreateNewPlayerFileToolStripMenuItem
        '
        Me.CreateNewPlayerFileToolStripMenuItem.Name = "CreateNewPlayerFileToolStripMenuItem"
        Me.CreateNewPlayerFileToolStripMenuItem.Text = "Create New Player File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbBtnExit, Me.tbBtnOpen, Me.tbBtnRegular, Me.tbBtnMasterImport, Me.tbBtnTeamImport, Me.tbBtnTeamInitials, Me.tbBtnCERA, Me.tbBtnGmStarters, Me.tbBtnRosters, Me.tbBtnLineupSlots, Me.tbBtnDefense, Me.tbBtnWPPB, Me.tbBtnWLS, Me.tbBtnManagerProfile, Me.tbBtnLahmanHit, Me.tbBtnLahmanPitch, Me.tbBtnLahmanField, Me.tbBtnXtraBaseTaken, Me.tbBtnImport, Me.tbBtnUBR, Me.tbBtnUZR, Me.tbBtnFX, Me.tbBtnSprintSpeed, Me.tbBtnCG, Me.ProgressBar1, Me.tbTxtInfo})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1200, 50)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tbBtnExit
        '
        Me.tbBtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnExit.Name = "tbBtnExit"
        Me.tbBtnExit.Text = "Exit"
        '
        'tbBtnOpen
        '
        Me.tbBtnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnOpen.Name = "tbBtnOpen"
        Me.tbBtnOpen.Text = "Open CSV"
        '
        'tbBtnRegular
        '
        Me.tbBtnRegular.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRegular.Name = "tbBtnRegular"
        Me.tbBtnRegular.Text = "Regular Import"
        '
        'tbBtnMasterImport
        '
        Me.tbBtnMasterImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnMasterImport.Name = "tbBtnMasterImport"
        Me.tbBtnMasterImport.Text = "Master Import"
        '
        'tbBtnTeamImport
        '
        Me.tbBtnTeamImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnTeamImport.Name = "tbBtnTeamImport"
        Me.tbBtnTeamImport.Text = "Team Import"
        '
        'tbBtnTeamInitials
        '
        Me.tbBtnTeamInitials.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnTeamInitials.Name = "tbBtnTeamInitials"
        Me.tbBtnTeamInitials.Text = "Team Initials"
        '
        'tbBtnCERA
        '
        Me.tbBtnCERA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnCERA.Name = "tbBtnCERA"
        Me.tbBtnCERA.Text = "cERA"
        '
        'tbBtnGmStarters
        '
        Me.tbBtnGmStarters.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnGmStarters.Name = "tbBtnGmStarters"
        Me.tbBtnGmStarters.Text = "Game Starters"
        '
        'tbBtnRosters
        '
        Me.tbBtnRosters.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnRosters.Name = "tbBtnRosters"
        Me.tbBtnRosters.Text = "Rosters"
        '
        'tbBtnLineupSlots
        '
        Me.tbBtnLineupSlots.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnLineupSlots.Name = "tbBtnLineupSlots"
        Me.tbBtnLineupSlots.Text = "Lineup Slots"
        '
        'tbBtnDefense
        '
        Me.tbBtnDefense.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnDefense.Name = "tbBtnDefense"
        Me.tbBtnDefense.Text = "Defense"
        '
        'tbBtnWPPB
        '
        Me.tbBtnWPPB.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnWPPB.Name = "tbBtnWPPB"
        Me.tbBtnWPPB.Text = "WP PB"
        '
        'tbBtnWLS
        '
        Me.tbBtnWLS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnWLS.Name = "tbBtnWLS"
        Me.tbBtnWLS.Text = "W L S"
        '
        'tbBtnManagerProfile
        '
        Me.tbBtnManagerProfile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnManagerProfile.Name = "tbBtnManagerProfile"
        Me.tbBtnManagerProfile.Text = "Manager Profile"
        '
        'tbBtnLahmanHit
        '
        Me.tbBtnLahmanHit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnLahmanHit.Name = "tbBtnLahmanHit"
        Me.tbBtnLahmanHit.Text = "BRef Hit"
        '
        'tbBtnLahmanPitch
        '
        Me.tbBtnLahmanPitch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnLahmanPitch.Name = "tbBtnLahmanPitch"
        Me.tbBtnLahmanPitch.Text = "BRef Pitch"
        '
        'tbBtnLahmanField
        '
        Me.tbBtnLahmanField.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnLahmanField.Name = "tbBtnLahmanField"
        Me.tbBtnLahmanField.Text = "BRef Field"
        '
        'tbBtnXtraBaseTaken
        '
        Me.tbBtnXtraBaseTaken.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnXtraBaseTaken.Name = "tbBtnXtraBaseTaken"
        Me.tbBtnXtraBaseTaken.Text = "Xtra Base Taken"
        Me.tbBtnXtraBaseTaken.Visible = False
        '
        'tbBtnImport
        '
        Me.tbBtnImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnImport.Name = "tbBtnImport"
        Me.tbBtnImport.Text = "Import"
        Me.tbBtnImport.Visible = False
        '
        'tbBtnUBR
        '
        Me.tbBtnUBR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnUBR.Name = "tbBtnUBR"
        Me.tbBtnUBR.Text = "UBR"
        Me.tbBtnUBR.Visible = False
        '
        'tbBtnUZR
        '
        Me.tbBtnUZR.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnUZR.Name = "tbBtnUZR"
        Me.tbBtnUZR.Text = "UZR"
        Me.tbBtnUZR.Visible = False
        '
        'tbBtnFX
        '
        Me.tbBtnFX.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnFX.Name = "tbBtnFX"
        Me.tbBtnFX.Text = "FX"
        Me.tbBtnFX.Visible = False
        '
        'tbBtnSprintSpeed
        '
        Me.tbBtnSprintSpeed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnSprintSpeed.Name = "tbBtnSprintSpeed"
        Me.tbBtnSprintSpeed.Text = "Sprint Speed"
        Me.tbBtnSprintSpeed.Visible = False
        '
        'tbBtnCG
        '
        Me.tbBtnCG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tbBtnCG.Name = "tbBtnCG"
        Me.tbBtnCG.Text = "CG"
        Me.tbBtnCG.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 20)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'tbTxtInfo
        '
        Me.tbTxtInfo.Name = "tbTxtInfo"
        Me.tbTxtInfo.ReadOnly = True
        Me.tbTxtInfo.Size = New System.Drawing.Size(400, 23)
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 10
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSeason, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtGames, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkAddNewPlayers, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkAddToStats, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFileName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProgress, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCount, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar3, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFoundLabels, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNameless, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkFoundLabels, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List1, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List2, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List3, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List4, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List5, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List6, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List7, 7, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List8, 8, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.List9, 9, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 74)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1200, 626)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Season"
        '
        'txtSeason
        '
        Me.txtSeason.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeason.Name = "txtSeason"
        Me.txtSeason.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Games"
        '
        'txtGames
        '
        Me.txtGames.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtGames.Name = "txtGames"
        Me.txtGames.TabIndex = 3
        '
        'chkAddNewPlayers
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkAddNewPlayers, 3)
        Me.chkAddNewPlayers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAddNewPlayers.Name = "chkAddNewPlayers"
        Me.chkAddNewPlayers.TabIndex = 4
        Me.chkAddNewPlayers.Text = "Add new players"
        '
        'chkAddToStats
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkAddToStats, 3)
        Me.chkAddToStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkAddToStats.Name = "chkAddToStats"
        Me.chkAddToStats.TabIndex = 5
        Me.chkAddToStats.Text = "Add to stats"
        '
        'lblFileName
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblFileName, 10)
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.TabIndex = 6
        '
        'lblProgress
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblProgress, 5)
        Me.lblProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.TabIndex = 7
        '
        'lblCount
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblCount, 5)
        Me.lblCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCount.Name = "lblCount"
        Me.lblCount.TabIndex = 8
        '
        'ProgressBar2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ProgressBar2, 5)
        Me.ProgressBar2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.TabIndex = 9
        '
        'ProgressBar3
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.ProgressBar3, 5)
        Me.ProgressBar3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.TabIndex = 10
        '
        'txtFoundLabels
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtFoundLabels, 5)
        Me.txtFoundLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFoundLabels.Multiline = True
        Me.txtFoundLabels.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFoundLabels.Name = "txtFoundLabels"
        Me.txtFoundLabels.TabIndex = 11
        '
        'txtNameless
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNameless, 5)
        Me.txtNameless.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNameless.Multiline = True
        Me.txtNameless.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNameless.Name = "txtNameless"
        Me.txtNameless.TabIndex = 12
        '
        'chkFoundLabels
        '
        Me.chkFoundLabels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFoundLabels.Name = "chkFoundLabels"
        Me.chkFoundLabels.TabIndex = 13
        '
        'List1
        '
        Me.List1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List1.Name = "List1"
        Me.List1.TabIndex = 14
        '
        'List2
        '
        Me.List2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List2.Name = "List2"
        Me.List2.TabIndex = 15
        '
        'List3
        '
        Me.List3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List3.Name = "List3"
        Me.List3.TabIndex = 16
        '
        'List4
        '
        Me.List4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List4.Name = "List4"
        Me.List4.TabIndex = 17
        '
        'List5
        '
        Me.List5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List5.Name = "List5"
        Me.List5.TabIndex = 18
        '
        'List6
        '
        Me.List6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List6.Name = "List6"
        Me.List6.TabIndex = 19
        '
        'List7
        '
        Me.List7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List7.Name = "List7"
        Me.List7.TabIndex = 20
        '
        'List8
        '
        Me.List8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List8.Name = "List8"
        Me.List8.TabIndex = 21
        '
        'List9
        '
        Me.List9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List9.Name = "List9"
        Me.List9.TabIndex = 22
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmDataImporter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 700)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmDataImporter"
        Me.Text = "Data Importer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
