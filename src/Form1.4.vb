' Sets up the main form at startup and handles several of its toolbar and menu buttons. Load first
' settles the per-user XML settings file: it keeps the one in the roaming application-data folder,
' copies one over from the local application-data folder, or writes a default file and fills it
' from My.Settings. The IDCode stored in that file then picks the window title, which toolbar
' buttons and menus show, and whether a demo notice appears. After that the ballpark grid and help
' XML are loaded and the recent-files menu is filled from the same xmlUser document. The button
' handlers share form-level state such as TeamCurrentRecord, DivisionCurrentRecord and xmlBB, and
' each team-based window opens only once a team is selected.
Imports System.Windows.Forms.ListView
Imports System.Windows.Forms.ColumnHeader
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim AllOK As Boolean
        ' Set when the user file could not be kept or copied; it makes the code below write a
        ' fresh default file and refill it from My.Settings.
        Dim AllWrong As Boolean
        Dim TempFile As String
        Dim xmlTempUser As New XmlDocument
        Dim SpecialPath As String
        Dim TempUserFile As String
        ' Counts help-file load attempts; the loop below sets it to -1 as a success flag.
        Dim Tries As Short
        Tries = 0

        ' Reused for every node lookup below, in the registration and settings parts and later for
        ' the IDCode check.
        Dim xeRegistered As XmlElement


        ' Temporary title; every branch of the edition Select below that lets the form keep
        ' running replaces it.
        Me.Text = "lanleTra Baseball Version" + " " + Application.ProductVersion.ToString
        AllWrong = False
        ' Places the schedule group under the calendar with a gap of 30% of the calendar's height,
        ' e.g. a calendar at Top 10 and Height 200 puts the group at 10 + 260 = 270.
        grpSchedule.Top = Calendar1.Top + (Calendar1.Height * 1.3)
        grpSchedule.Left = Calendar1.Left
        grpSchedule.Width = Calendar1.Width
        grpSchedule.Visible = True
        grpSchedule.BringToFront()
        pnlBoxScore.SendToBack()


        'set filename of the "special" user file, don't open it yet (may not exist)
        TempFile = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\4th_Street_Software\4th_Street_Baseball\UserInfo"
        ' Keeps the old folder path without the file name, so the Directory.Exists test below can
        ' check the folder on its own.
        SpecialPath = TempFile
        TempFile = TempFile + "\UserFile.xml"
        'set filename of the new user file location
        UserPath = Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\4th_Street_Software\4th_Street_Baseball\UserInfo"

        ' The folder must exist before FileCopy, File.CreateText or Save can write UserFile into
        ' it.
        If Not Directory.Exists(UserPath) Then
            Directory.CreateDirectory(UserPath)
        End If
        UserFile = UserPath + "\UserFile.xml"
        'if the newest user file exists without errors, check to see if it's "upgraded" (that the registration says "NORMAL")
        If File.Exists(UserFile) Then
            Try
                xmlUser.Load(UserFile)
                ' A file that still says DEMO10 is promoted when the saved application settings
                ' already hold NORMAL10, so the two stores agree.
                If xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim = "DEMO10" Then
                    ' Reload rereads the persisted settings, so the IDCode compared next is the
                    ' stored value.
                    My.Settings.Reload()
                    If My.Settings.IDCode = "NORMAL10" Then
                        xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText = "NORMAL10"
                        xmlUser.Save(UserFile)

                    End If
                End If

            Catch ex As Exception
                ' A parse error, or a missing /USER/REGISTRATION/IDCode node (SelectSingleNode
                ' then returns Nothing), lands here and causes the existing file to be overwritten
                ' with defaults below.
                AllWrong = True
            End Try

        Else
            'if it doesn't exist, either create a completely default file OR if the special user file exists, create new file here
            'and transfer data from the old file
            If Directory.Exists(SpecialPath) Then
                'load the old file into an object
                If File.Exists(TempFile) Then
                    Try
                        ' Loading the old file first proves it parses as XML; a bad file throws
                        ' here, before anything is copied into the new location.
                        xmlTempUser.Load(TempFile)
                        ' UserFile does not exist on this branch, so the copy creates it rather
                        ' than replacing data.
                        FileCopy(TempFile, UserFile)
                        xmlUser.Load(UserFile)
                    Catch ex As Exception
                        AllWrong = True
                    End Try
                Else
                    'no old file either, create a file from scratch
                    AllWrong = True
                End If


            Else
                'Create a file from scratch
                AllWrong = True
            End If


        End If
        If AllWrong Then
            ' CreateText replaces whatever UserFile holds, including a file that failed to load or
            ' to copy above.
            Dim sw As StreamWriter = File.CreateText(UserFile)
            sw.WriteLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
            sw.WriteLine("<!-- lanleTra Software Baseball User File-->")
            sw.WriteLine(" <USER>")
            sw.WriteLine("  <REGISTRATION>")
            sw.WriteLine("    <Registered></Registered>")
            sw.WriteLine("    <IDCode></IDCode>")
            sw.WriteLine("    <KeyCode></KeyCode>")
            ' The running program's version is stamped into the new file.
            sw.WriteLine("    <Version>" + Application.ProductVersion.ToString + "</Version>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("  </REGISTRATION>")
            sw.WriteLine("  <SETTINGS>")
            sw.WriteLine("    <UpdateCheck>v1</UpdateCheck>")
            sw.WriteLine("    <FbBrkBonus>2</FbBrkBonus>")
            sw.WriteLine("    <DeadBallEra>0</DeadBallEra>")
            sw.WriteLine("    <UseAsPlayedSchedule>1</UseAsPlayedSchedule>")
            sw.WriteLine("    <IDDate>na</IDDate>")
            sw.WriteLine("    <SizePBPFont>10</SizePBPFont>")
            sw.WriteLine("    <SizePBPHighlight>10</SizePBPHighlight>")
            sw.WriteLine("    <PBPDelay>4</PBPDelay>")
            sw.WriteLine("    <PBPDelayAutoPlay>4</PBPDelayAutoPlay>")
            sw.WriteLine("    <PBPDelaySchedule>0</PBPDelaySchedule>")
            sw.WriteLine("    <CompileStats>1</CompileStats>")
            sw.WriteLine("    <DeleteStats>0</DeleteStats>")
            sw.WriteLine("    <AutoPlace>1</AutoPlace>")
            sw.WriteLine("    <AutoHold>1</AutoHold>")
            sw.WriteLine("    <DisplayFirst>1</DisplayFirst>")
            sw.WriteLine("    <DisplayFielder>1</DisplayFielder>")
            sw.WriteLine("    <DisplayPitcher>1</DisplayPitcher>")
            sw.WriteLine("    <DisplayPitcherPos>2</DisplayPitcherPos>")
            sw.WriteLine("    <UseScheduleLineups>1</UseScheduleLineups>")
            sw.WriteLine("    <ManualDiceRoll>0</ManualDiceRoll>")
            sw.WriteLine("    <UseWeatherOuts>0</UseWeatherOuts>")
            sw.WriteLine("    <UseInjuries>0</UseInjuries>")
            sw.WriteLine("    <UseBallStrikeInfluence>1</UseBallStrikeInfluence>")
            sw.WriteLine("    <UseAutoPlayGraphics>1</UseAutoPlayGraphics>")
            ' Five empty Recent slots; ShowRecent reads them by position as Recent[1] to
            ' Recent[5], mapping them to mnuFile0 to mnuFile4.
            sw.WriteLine("    <Recent></Recent>")
            sw.WriteLine("    <Recent></Recent>")
            sw.WriteLine("    <Recent></Recent>")
            sw.WriteLine("    <Recent></Recent>")
            sw.WriteLine("    <Recent></Recent>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <Future></Future>")
            sw.WriteLine("    <UpgradeRequired>False</UpgradeRequired>")
            sw.WriteLine("  </SETTINGS>")
            sw.WriteLine(" </USER>")
            sw.Close()

            ' Reloading the file just written gives xmlUser the default tree, whose nodes are then
            ' filled in below.
            xmlUser.Load(UserFile)
            My.Settings.Reload()
            'Code to transfer values from old file to new file below here
            xeRegistered = xmlUser.SelectSingleNode("/USER/REGISTRATION/Registered")
            ' Registered, IDCode and KeyCode are carried over from My.Settings for every edition;
            ' the other settings are copied only when the IDCode is NORMAL10.
            xeRegistered.InnerText = My.Settings.Registered.ToString
            xeRegistered = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode")
            xeRegistered.InnerText = My.Settings.IDCode.ToString
            xeRegistered = xmlUser.SelectSingleNode("/USER/REGISTRATION/KeyCode")
            xeRegistered.InnerText = My.Settings.KeyCode.ToString

            ' For any other IDCode the file keeps the default values written above.
            If My.Settings.IDCode = "NORMAL10" Then
                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UpdateCheck")
                xeRegistered.InnerText = My.Settings.UpdateCheck.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/FbBrkBonus")
                xeRegistered.InnerText = My.Settings.FbBrkBonus.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/DeadBallEra")
                xeRegistered.InnerText = My.Settings.DeadBallEra.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule")
                xeRegistered.InnerText = My.Settings.UseAsPlayedSchedule.ToString



                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/IDDate")
                ' IDDate is reset to "na" rather than taken from the settings.
                xeRegistered.InnerText = "na"

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPFont")
                xeRegistered.InnerText = My.Settings.SizePBPFont.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/SizePBPHighlight")
                xeRegistered.InnerText = My.Settings.SizePBPHighlight.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelay")
                xeRegistered.InnerText = My.Settings.PBPDelay.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelayAutoPlay")
                xeRegistered.InnerText = My.Settings.PBPDelayAutoPlay.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/PBPDelaySchedule")
                xeRegistered.InnerText = My.Settings.PBPDelaySchedule.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/CompileStats")
                xeRegistered.InnerText = My.Settings.CompileStats.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/DeleteStats")
                xeRegistered.InnerText = My.Settings.DeleteStats.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/AutoPlace")
                xeRegistered.InnerText = My.Settings.AutoPlace.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/AutoHold")
                xeRegistered.InnerText = My.Settings.AutoHold.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFirst")
                xeRegistered.InnerText = My.Settings.DisplayFirst.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayFielder")
                xeRegistered.InnerText = My.Settings.DisplayFielder.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcher")
                xeRegistered.InnerText = My.Settings.DisplayPitcher.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/DisplayPitcherPos")
                xeRegistered.InnerText = My.Settings.DisplayPitcherPos.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UseScheduleLineups")
                xeRegistered.InnerText = My.Settings.UseScheduleLineups.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/ManualDiceRoll")
                xeRegistered.InnerText = My.Settings.ManualDiceRoll.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UseWeatherOuts")
                xeRegistered.InnerText = My.Settings.UseWeatherOuts.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries")
                xeRegistered.InnerText = My.Settings.UseInjuries.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UseBallStrikeInfluence")
                xeRegistered.InnerText = My.Settings.UseBallStrikeInfluence.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UseAutoPlayGraphics")
                xeRegistered.InnerText = My.Settings.UseAutoPlayGraphics.ToString

                ' XPath positions are 1-based, so Recent[1] receives Recent1 and so on up to
                ' Recent5.
                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[1]")
                xeRegistered.InnerText = My.Settings.Recent1.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[2]")
                xeRegistered.InnerText = My.Settings.Recent2.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[3]")
                xeRegistered.InnerText = My.Settings.Recent3.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[4]")
                xeRegistered.InnerText = My.Settings.Recent4.ToString

                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[5]")
                xeRegistered.InnerText = My.Settings.Recent5.ToString


                xeRegistered = xmlUser.SelectSingleNode("/USER/SETTINGS/UpgradeRequired")
                xeRegistered.InnerText = My.Settings.UpgradeRequired.ToString


            End If


            ' Saving here makes the rebuilt file the one later runs find at the File.Exists check
            ' above.
            xmlUser.Save(UserFile)
        End If

        'Decide which version we have here, deal with the "tempdemo time" here, not in BBMain or anywhere else
        xeRegistered = xmlUser.SelectSingleNode("/USER/REGISTRATION/IDCode")
        ' First pass normalises the IDCode: any value not listed, including an empty one from a
        ' freshly built file, is labelled "?" and rewritten and saved as DEMO10, so the second
        ' Select below then takes the DEMO10 branch.
        Select Case xeRegistered.InnerText.Trim
            Case "NORMAL10", "UPDATE10", "TESTER10"
                'Current versions - me.text is still program name
                lblProgramIDCode.Text = "N"
            Case "DEMO10"
                lblProgramIDCode.Text = "D"
            Case "MASTER10"
                'Master version
                lblProgramIDCode.Text = "M"
            Case Else
                lblProgramIDCode.Text = "?"
                ' xeRegistered still points at the IDCode node, so this edits the loaded document
                ' before it is saved.
                xeRegistered.InnerText = "DEMO10"
                xmlUser.Save(UserFile)

        End Select

        ' Hidden by default; only the MASTER10 and NORMAL10/UPDATE10/TESTER10 branches below make
        ' it visible.
        tbBtnDataImporter.Visible = False

        ' Second pass uses the normalised IDCode to set the title, the visible menus and buttons,
        ' and ProgramType, which is set to "HELPER" in every branch that lets the form keep
        ' running.
        Select Case xeRegistered.InnerText.Trim
            Case "MASTER10"
                ' The master edition shows the same controls as the normal family below, plus
                ' tbBtnPlayByPlay.
                Me.Text = "lanleTra Baseball " + Application.ProductVersion
                txtDemoInfo.Visible = False
                mnuActivate.Visible = False
                mnuDemoMessage.Visible = False
                ProgramType = "HELPER"
                tbBtnManager.Visible = True
                tbBtnDataImporter.Visible = True
                tbBtnPlayByPlay.Visible = True
                tbBtnMeld.Visible = True
            Case "UPDATE10", "TESTER10", "NORMAL10"
                Me.Text = "lanleTra Baseball " + Application.ProductVersion
                txtDemoInfo.Visible = False
                mnuActivate.Visible = False
                mnuDemoMessage.Visible = False
                ProgramType = "HELPER"
                tbBtnManager.Visible = True
                tbBtnDataImporter.Visible = True
                tbBtnMeld.Visible = True

            Case "DEMO10"
                mnuActivate.Visible = True
                mnuDemoMessage.Visible = True
                Me.Text = "lanleTra Baseball" + " " + "Demo" + " " + Application.ProductVersion
                ' The demo notice is built in txtDemoInfo and then also shown in a message box,
                ' which blocks loading until the user dismisses it.
                txtDemoInfo.Text = "This is the demo version of lanleTra Computer Baseball.  Only a few teams will be available (those in Division 1) for editing or playing games, otherwise all program components are active and available. "
                txtDemoInfo.Text = txtDemoInfo.Text + "To purchase an activation code for full use of the program, visit " + vbCrLf + vbCrLf + "               https://4th-street-software.com" + vbCrLf + vbCrLf + "After purchasing the code, click on 'Activate Program' in the Help menu. "
                txtDemoInfo.Text = txtDemoInfo.Text + "If you believe you are receiving this notification in error, please use the ""Contact Us"" form at the address given above. " + vbCrLf
                txtDemoInfo.Text = txtDemoInfo.Text + "To begin using the program, select 'Open' from the 'File' menu, open the season folder (1960) shown there, and double-click the player file (BB1960v2.X4BB). "
                txtDemoInfo.Text = txtDemoInfo.Text + "To play a game, select a game in the schedule list, then on the 'Ready' button. "

                MsgBox(txtDemoInfo.Text)
                ProgramType = "HELPER"

            Case "HELPER"
                Me.Text = "lanleTra Baseball " + Application.ProductVersion
                txtDemoInfo.Visible = False
                mnuActivate.Visible = False
                ProgramType = "HELPER"

            Case Else
                ' End stops the whole application at once, without running the rest of this
                ' method.
                MsgBox("Program version does not match version data.  Program will now end.")
                End
        End Select
        ' Val turns the stored text into a number; "1" selects the as-played schedule node name
        ' SCHEDDATAB, while any other value, including non-numeric text that Val reads as 0,
        ' selects SCHEDDATA.
        If Val(xmlUser.SelectSingleNode("/USER/SETTINGS/UseAsPlayedSchedule").InnerText.Trim) = 1 Then
            UseAsPlayedSched = True
            SchedString = "SCHEDDATAB"
        Else
            UseAsPlayedSched = False
            SchedString = "SCHEDDATA"
        End If

        ' The ballpark grid is read from the program's own folder, not from the per-user folder.
        BallparkGridFile = Application.StartupPath + "\BallparkLocationGrid.XML"
        xmlBallparkGrid.Load(BallparkGridFile)

        ' Starts with the first division selected, which btnDiv1_Click relies on when it saves the
        ' current division's name.
        DivisionCurrentRecord = 1

        HelpFile = Application.StartupPath + "\BBHelp.XML"

        '5/30/12 on error, try 10 times before going "all error"
        Dim exFile As Exception
        ' A failed load repeats the loop; success sets Tries to -1 to end it. Tries reaches 11 on
        ' the eleventh failure, so the help file gets eleven attempts before the user is told.
        Do
            Tries = Tries + 1
            ' 7/22/11 MOVED "LoadFile" calls into main form load, from active event

            Try
                xmlHelp.Load(HelpFile)
                Tries = -1
            Catch exFile

                If Tries > 10 Then
                    MsgBox("Unable to load help file.")
                    MsgBox(exFile.Message)
                    ' The cursor is restored because Exit Sub skips ShowRecent, EnableButtons and
                    ' UpdateProgram below.
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End Try
        Loop Until Tries > 10 Or Tries = -1

        HelpTopic = 1

        ' Runs after xmlUser is settled, since it reads the Recent nodes from that document.
        ShowRecent()
        EnableButtons(False)
        ' UpdateProgram gets one retry if it throws; an exception from the retry is not caught
        ' here.
        Try
            UpdateProgram(False)
        Catch ex As Exception
            UpdateProgram(False)
        End Try


    End Sub 'Form1_Load
    ''' <summary>
    ''' Fills the five recent-file menu items from the Recent nodes of xmlUser, passing each value
    ''' through Trim2 first. An empty slot only hides its item; items with text keep whatever
    ''' visibility they already had.
    ''' </summary>
    Public Sub ShowRecent()
        Dim Recent As XmlElement
        Dim Count As Integer

        Try
            For Count = 1 To 5
                ' The XPath index is built from Count, so Count 1 reads Recent[1] and fills
                ' mnuFile0.
                Recent = xmlUser.SelectSingleNode("/USER/SETTINGS/Recent[" & Count & "]")
                Select Case Count
                    Case 1
                        mnuFile0.Text = Trim2(Recent.InnerText.Trim)
                        If Trim2(Recent.InnerText.Trim) = "" Then
                            mnuFile0.Visible = False
                        End If
                    Case 2
                        mnuFile1.Text = Trim2(Recent.InnerText.Trim)
                        If Trim2(Recent.InnerText.Trim) = "" Then
                            mnuFile1.Visible = False
                        End If
                    Case 3
                        mnuFile2.Text = Trim2(Recent.InnerText.Trim)
                        If Trim2(Recent.InnerText.Trim) = "" Then
                            mnuFile2.Visible = False
                        End If
                    Case 4
                        mnuFile3.Text = Trim2(Recent.InnerText.Trim)
                        If Trim2(Recent.InnerText.Trim) = "" Then
                            mnuFile3.Visible = False
                        End If
                    Case 5
                        mnuFile4.Text = Trim2(Recent.InnerText.Trim)
                        If Trim2(Recent.InnerText.Trim) = "" Then
                            mnuFile4.Visible = False
                        End If
                End Select

            Next

        Catch ex As Exception
            ' A missing Recent node makes Recent Nothing and throws on InnerText; the loop then
            ' stops, leaving any later slots untouched.
            tbTxtInfo.Text = "Error loading ""Recent"" file (ShowRecent)"
        End Try


    End Sub

    ''' <summary>
    ''' Shared handler for the eight division buttons. It first saves the division name being edited
    ''' into the league file, then switches the current division to the clicked button's Tag value
    ''' and redraws the league and standings.
    ''' </summary>
    Private Sub btnDiv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDiv1.Click, btnDiv2.Click, btnDiv3.Click, btnDiv4.Click, btnDiv5.Click, btnDiv6.Click, btnDiv7.Click, btnDiv8.Click
        Dim xeDivision As XmlElement

        'is there a division there?
        If DivisionCurrentRecord > 0 And LeagueCurrentRecord > 0 Then
            'Update the League file with the new division names
            xeDivision = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & DivisionCurrentRecord & "]")
            ' The edit box's text is saved into the division being left, before
            ' DivisionCurrentRecord changes, so no renamed division is lost.
            xeDivision.InnerText = txtDivision.Text
            SaveBBFile(xmlBB, BBFile)
        End If

        ' Late-bound read of the button's Tag; each division button's Tag must hold its 1-based
        ' division number, since it indexes DIVISION[n] on the next save.
        DivisionCurrentRecord = sender.TAG

        btnDiv1.BackColor = Color.White
        btnDiv2.BackColor = Color.White
        btnDiv3.BackColor = Color.White
        btnDiv4.BackColor = Color.White
        btnDiv5.BackColor = Color.White
        btnDiv6.BackColor = Color.White
        btnDiv7.BackColor = Color.White
        btnDiv8.BackColor = Color.White
        ' All buttons are reset to white first so that only the clicked one stays highlighted.
        sender.BACKCOLOR = Color.DarkGreen
        ' The team selection is cleared because the team list redrawn by ShowLeague belongs to the
        ' new division.
        TeamCurrentIndex = -1
        ShowLeague()
        DisplayStandings()

    End Sub
    ''' <summary>
    ''' Opens the ballpark dialog for the selected team, then shows that team's name and initials
    ''' again on the main form.
    ''' </summary>
    Private Sub tbBtnBallPark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnBallPark.Click, mnuBallpark.Click
        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
        Else
            'select ball park

            TeamCurrentWhenLastHere = TeamCurrentRecord
            tbTxtInfo.Clear()
            Dim Select_Ball_Parks As New frmBallPark
            Select_Ball_Parks.ShowDialog()
            TeamCurrentRecord = TeamCurrentWhenLastHere
            ' For a numeric record Nothing means 0, so this only skips the refresh when no team is
            ' set.
            If TeamCurrentRecord <> Nothing Then
                txtTeamEdit.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
                txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim

            End If

        End If


    End Sub
    ''' <summary>
    ''' Opens the stats dialog for the selected team, then refreshes the team fields, the schedule
    ''' and the standings, since compiling stats can add as-played games.
    ''' </summary>
    Private Sub tbBtnStats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnStats.Click, mnuDisplayStats.Click
        'Is a team highlighted?
        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
        Else
            tbTxtInfo.Clear()
            'Get all the stats from the stats files and compile them

            TeamCurrentWhenLastHere = TeamCurrentRecord
            Dim Select_Team_Stats As New frmStats
            Select_Team_Stats.ShowDialog()
            TeamCurrentRecord = TeamCurrentWhenLastHere
            If TeamCurrentRecord <> Nothing Then
                txtTeamEdit.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
                txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim

            End If
            ShowSched(SchedCurrentRecord) 'redisplay the schedule to show the new "as-played" games if necessary
            Dim xeLeague As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
            DisplayStandings()
        End If

    End Sub

    ''' <summary>
    ''' Starts an exhibition game with the selected team as Home.
    ''' </summary>
    Private Sub tbBtnBoardGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnBoardGame.Click
        If TeamCurrentRecord < 1 Then
            'one team highlighted?
            tbTxtInfo.Text = "Select a team, first"
        Else

            Home = TeamCurrentRecord
            tbTxtInfo.Clear()
            ' A new exhibition's stats file, as btnReady leaves it for picked teams.
            StatsFile = ""
            TypeOfGame = "EXHIBITION"
            Dim PlayBall As New frmGame
            ' Show rather than ShowDialog opens the game window modeless, so this handler returns
            ' at once and the main form stays usable.
            PlayBall.Show()


        End If
    End Sub
    ''' <summary>
    ''' Opens the rotation dialog for the selected team; TeamCurrentRecord is saved and restored
    ''' around the modal dialog as in the ballpark handler.
    ''' </summary>
    Private Sub tbBtnRotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnRotation.Click, mnuRotation.Click
        If TeamCurrentRecord < 1 Then
            tbTxtInfo.Text = "Select a team, first"
        Else
            tbTxtInfo.Clear()
            TeamCurrentWhenLastHere = TeamCurrentRecord
            Dim Select_Rotation As New frmRotation
            Select_Rotation.ShowDialog()
            TeamCurrentRecord = TeamCurrentWhenLastHere
            If TeamCurrentRecord <> Nothing Then
                txtTeamEdit.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim
                txtTeamInitials.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMINITIALS").InnerText.Trim

            End If

        End If
    End Sub

End Class
