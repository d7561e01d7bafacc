' Writes a league's data to a roster export file. Exporting one team gives a header plus that
' team's record, while a team number of zero also adds divisions, player stats, the schedule and
' all 80 teams. A small XML skeleton with an empty EXPORTDATA root is first written to the file
' the user picks, then loaded back into xmlExport. Every element is copied out of the shared xmlBB
' document by absolute XPath. Each finished section is deep-cloned under the root, and the whole
' document is then saved over the skeleton.
Imports System.Xml

Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds and saves the export for team tm, where zero selects all teams. It reads xmlBB and
    ''' writes xmlExport, both shared form fields, and reports progress through tbTxtAction and
    ''' ProgressBar1. Nothing is written if the user cancels the save dialog. Every XPath it queries
    ''' must exist in xmlBB, because SelectSingleNode returns Nothing for a missing node and the
    ''' next property access then throws. Only the game lookups in the schedule loop catch that
    ''' exception.
    ''' </summary>
    Private Sub ExportAll(tm As Short)
        ' j1 drives the outer loops (divisions, players, schedule days, teams), k1 the inner ones
        ' (games, dimensions, months, players, lineups, pitchers), and l1 the nine lineup slots.
        Dim j1, k1, l1 As Short
        Dim NewNode As XmlElement
        Dim TeamNode As XmlElement
        Dim WeatherNode As XmlElement
        Dim DataNode As XmlElement
        ' Running index into NewNode.ChildNodes for the league header elements, so each newly
        ' appended element can be filled through its position.
        Dim PlayerNumber As Short
        Dim LineupNode As XmlElement
        Dim SlotNode As XmlElement
        Dim FileToWrite As Short
        Dim nc As XmlAttribute
        Dim TFile, xout As String
        Dim TeamStart, TeamEnd As Short

        FileToWrite = 0
        PlayerNumber = 0
        TFile = ""
        xout = ""
        ' Zero selects the full league export over teams 1 to 80; any other value exports that
        ' single team, so the loop range collapses to one pass.
        If tm = 0 Then
            TeamStart = 1
            TeamEnd = 80
            ' Produces BBEXP, then the trimmed season text, a dash, the league initials and
            ' -All.X4BBRST; this is only the default name offered in the save dialog.
            TFile = "BBEXP" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "-" & LeagueInitials & "-All.X4BBRST"
        Else
            TeamStart = tm
            TeamEnd = tm
            ' Single-team default name uses the team's initials in place of All, for example team
            ' 5 gives BBEXP, season, dash, league initials, dash, TeamInitials(5) and .X4BBRST.
            TFile = "BBEXP" & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "-" & LeagueInitials & "-" & TeamInitials(tm).ToString & ".X4BBRST"
        End If
        tbTxtAction.Text = "Preparing File"
        ' The declared ISO-8859-1 encoding is what XmlDocument.Save later uses when it rewrites
        ' this file.
        xout = "<?xml version='1.0' encoding='ISO-8859-1'?>" & vbNewLine
        ' Str puts a leading space in front of a non-negative number, so record 3 shows as a dash
        ' followed by " 3" in this comment line.
        xout += "<!-- 4th Street Baseball Export File " & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & "-" & Str(LeagueCurrentRecord) & " File -->" & vbNewLine
        xout += "<EXPORTDATA>" & vbNewLine
        ' The root is written empty; all content is added in memory after the file is loaded back.
        xout += "</EXPORTDATA>" & vbNewLine
        If FileToWrite Then FileClose(FileToWrite)
        FileToWrite = FreeFile()
        SaveFileDialog1.FileName = TFile
        SaveFileDialog1.Filter = "RENMEFEN BB Roster Files|*.X4BBRST"
        ' Creates the league's Rosters folder under FilePath when it is missing, so the dialog can
        ' open there as its starting directory.
        If Not IO.Directory.Exists(FilePath & LeagueName & "\Rosters\") Then
            Dim dirinfo As IO.DirectoryInfo = New IO.DirectoryInfo(FilePath)
            dirinfo.CreateSubdirectory(LeagueName & "\Rosters")
        End If
        SaveFileDialog1.InitialDirectory = FilePath & LeagueName & "\Rosters\"
        ' Any result other than OK skips the whole export, so neither the file nor the progress
        ' controls are touched.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TFile = SaveFileDialog1.FileName
            ' OpenMode.Output creates or truncates the chosen file before the skeleton is printed
            ' into it.
            FileOpen(FileToWrite, TFile, OpenMode.Output)
            ' Print adds no line ending of its own; the newlines already in xout give the file its
            ' line breaks.
            Print(FileToWrite, xout)
            FileClose(FileToWrite)
            Me.Cursor = Cursors.WaitCursor
            'Build XML export data
            ProgressBar1.Maximum = 80
            ' Loading the skeleton gives xmlExport a DocumentElement (EXPORTDATA) for the sections
            ' appended below; any earlier content of xmlExport is discarded.
            xmlExport.Load(TFile)
            ' The league header element is built detached from the document and attached only as a
            ' deep clone once complete.
            NewNode = xmlExport.CreateElement("LEAGUEDATA")
            'Begin League Header Information

            NewNode.AppendChild(xmlExport.CreateElement("SEASON"))
            ' ChildNodes.Item(PlayerNumber) is the element just appended, because PlayerNumber is
            ' incremented in step with each AppendChild (0 SEASON, 1 LEAGUENUMBER, 2 LEAGUENAME, 3
            ' LEAGUEINITIALS).
            NewNode.ChildNodes.Item(PlayerNumber).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim)
            PlayerNumber += 1

            NewNode.AppendChild(xmlExport.CreateElement("LEAGUENUMBER"))
            NewNode.ChildNodes.Item(PlayerNumber).InnerText = LeagueCurrentRecord.ToString
            PlayerNumber += 1

            NewNode.AppendChild(xmlExport.CreateElement("LEAGUENAME"))
            NewNode.ChildNodes.Item(PlayerNumber).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim)
            PlayerNumber += 1

            NewNode.AppendChild(xmlExport.CreateElement("LEAGUEINITIALS"))
            NewNode.ChildNodes.Item(PlayerNumber).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("initials").InnerText.Trim)
            PlayerNumber += 1
            ' Divisions, league-wide player stats and the schedule go only into the full export; a
            ' single-team header holds just the four elements above.
            If tm = 0 Then

                ' AppendChild returns the appended node, so LineupNode now refers to the DIVISIONS
                ' element inside NewNode.
                LineupNode = NewNode.AppendChild(xmlExport.CreateElement("DIVISIONS"))
                For j1 = 1 To 8
                    LineupNode.AppendChild(xmlExport.CreateElement("DIVISION"))
                    ' XPath positions are 1-based while ChildNodes is 0-based, so source
                    ' DIVISION[j1] fills child j1 - 1; exactly eight divisions are read and each
                    ' must exist.
                    LineupNode.ChildNodes.Item(j1 - 1).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & j1 & "]").InnerText.Trim())
                    nc = xmlExport.CreateAttribute("num")
                    nc.Value = j1.ToString
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 - 1).Attributes.Append(nc)

                    PlayerNumber += 1
                Next

                ' The progress bar is rescaled to the player count so that Value = j1 stays within
                ' range for this loop.
                ProgressBar1.Maximum = PlayerLast
                LineupNode = NewNode.AppendChild(xmlExport.CreateElement("PLAYERDATA"))
                ' One STATS element is copied per player from 1 to PlayerLast, with its text plus
                ' the num, first, last, retro and team attributes.
                For j1 = 1 To PlayerLast
                    ' DoEvents lets the form repaint the progress bar and status text during this
                    ' long loop, which runs on the UI thread.
                    Application.DoEvents()
                    ProgressBar1.Value = j1
                    tbTxtAction.Text = "Player Stats " & j1.ToString
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & j1 & "]")
                    LineupNode.AppendChild(xmlExport.CreateElement("STATS"))
                    ' PLAYERDATA holds only STATS children, so player j1 is child j1 - 1; for
                    ' example player 1 is child 0.
                    LineupNode.ChildNodes(j1 - 1).InnerText = (DataNode.InnerText.Trim())
                    nc = xmlExport.CreateAttribute("num")
                    nc.Value = j1.ToString
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 - 1).Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("first")
                    nc.Value = DataNode.GetAttribute("first").Trim()
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 - 1).Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("last")
                    nc.Value = DataNode.GetAttribute("last").Trim()
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 - 1).Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("retro")
                    nc.Value = DataNode.GetAttribute("retro").Trim()
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 - 1).Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("team")
                    nc.Value = DataNode.GetAttribute("team").Trim()
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 - 1).Attributes.Append(nc)
                Next

                ' SCHEDDATA starts with four fixed children at indexes 0 to 3, which pushes every
                ' TODAY element to a later index.
                LineupNode = NewNode.AppendChild(xmlExport.CreateElement("SCHEDDATA"))

                LineupNode.AppendChild(xmlExport.CreateElement("BEGINDATE"))
                LineupNode.ChildNodes(0).InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/BEGINDATE").InnerText.Trim
                LineupNode.AppendChild(xmlExport.CreateElement("ENDDATE"))
                LineupNode.ChildNodes(1).InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/ENDDATE").InnerText.Trim
                LineupNode.AppendChild(xmlExport.CreateElement("FIRSTGAME"))
                LineupNode.ChildNodes(2).InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText.Trim
                LineupNode.AppendChild(xmlExport.CreateElement("PLAYTHROUGH"))
                LineupNode.ChildNodes(3).InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/PLAYTHROUGH").InnerText.Trim

                ' The schedule is read as exactly 365 TODAY entries, and the progress bar is
                ' rescaled to match.
                ProgressBar1.Maximum = 365
                For j1 = 1 To 365
                    Application.DoEvents()
                    ProgressBar1.Value = j1
                    tbTxtAction.Text = "Schedule Data " & j1.ToString
                    ' Each TODAY[j1] must exist, because its THISDATE attribute is read below
                    ' without a guard.
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & j1 & "]")
                    LineupNode.AppendChild(xmlExport.CreateElement("TODAY"))
                    ' Day j1 lands at child index j1 + 3 after the four fixed schedule elements;
                    ' day 1 is index 4 and day 365 is index 368.
                    LineupNode.ChildNodes(j1 + 3).InnerText = ""
                    nc = xmlExport.CreateAttribute("NUM")
                    nc.Value = j1.ToString
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 + 3).Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("THISDATE")
                    nc.Value = DataNode.GetAttribute("THISDATE").Trim
                    LineupNode.Attributes.Append(nc)
                    LineupNode.ChildNodes(j1 + 3).Attributes.Append(nc)
                    ' Up to 50 GAME entries are scanned per day.
                    For k1 = 1 To 50 '20200224 50 games in multi-game series
                        ' When GAME[k1] is absent, SelectSingleNode returns Nothing and reading
                        ' its Attributes throws; the Catch turns that into the end of the scan for
                        ' this day.
                        Try
                            DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & j1 & "]/GAME[" & k1 & "]")
                            ' Val of the VIS text is tested as a Boolean, so a game is copied only
                            ' when the visitor value is nonzero: "0" or a blank is skipped, but
                            ' the scan still continues with the next k1.
                            If Val(DataNode.Attributes("VIS").InnerText.Trim) Then

                                ' Game attributes go through SetAttribute on the new element, so
                                ' each GAME gets its own attributes, and its NUM keeps the source
                                ' position k1 even when earlier games were skipped.
                                SlotNode = LineupNode.ChildNodes(j1 + 3).AppendChild(xmlExport.CreateElement("GAME"))
                                SlotNode.InnerText = (DataNode.InnerText.Trim())
                                SlotNode.SetAttribute("NUM", k1.ToString)
                                SlotNode.SetAttribute("VIS", DataNode.GetAttribute("VIS").Trim)
                                SlotNode.SetAttribute("HOM", DataNode.GetAttribute("HOM").Trim)
                                SlotNode.SetAttribute("PLAY", DataNode.GetAttribute("PLAY").Trim)
                                SlotNode.SetAttribute("DAYNIGHT", DataNode.GetAttribute("DAYNIGHT").Trim)
                            End If
                        Catch ex As Exception
                            ' Leaves only the game loop; the day loop continues with the next
                            ' TODAY.
                            Exit For
                        End Try
                    Next
                Next

            End If
            tbTxtAction.Text = "Updating Teams"


            ' A deep clone of the header is placed under EXPORTDATA, which puts it ahead of every
            ' TEAMDATA element in the saved file.
            xmlExport.DocumentElement.AppendChild(NewNode.CloneNode(True))
            'End League Header Section here
            'Begin Team Roster Section Here
            ProgressBar1.Maximum = 80
            ' PlayerNumber is zeroed here; the team section addresses its children by fixed
            ' literal indexes.
            PlayerNumber = 0
            ' Runs over 1 to 80 for a full export or only over tm otherwise; ProgressBar1.Value =
            ' j1 stays within the maximum of 80 only while tm is at most 80.
            For j1 = TeamStart To TeamEnd
                Application.DoEvents()
                ProgressBar1.Value = j1
                tbTxtAction.Text = "Team data " & j1.ToString
                ' NewNode is reused as a fresh TEAMDATA element for each team, detached until its
                ' clone is appended at the end of the pass.
                NewNode = xmlExport.CreateElement("TEAMDATA")
                NewNode.AppendChild(xmlExport.CreateElement("TEAMNAME"))

                ' The literal child indexes below depend on append order: 0 TEAMNAME to 8 HELMET,
                ' 9 COACH, 10 STATS, then STADIUM, PLAYERS, LINEUPS and ROTATION.
                NewNode.ChildNodes.Item(0).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/TEAMNAME").InnerText.Trim)

                nc = xmlExport.CreateAttribute("num")
                nc.Value = j1.ToString
                NewNode.Attributes.Append(nc)
                ' Clone gives the TEAMNAME child a separate copy of the num attribute, while the
                ' TEAMDATA element keeps the original.
                NewNode.ChildNodes(0).Attributes.Append(nc.Clone())

                NewNode.AppendChild(xmlExport.CreateElement("TEAMINITIALS"))
                NewNode.ChildNodes.Item(1).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/TEAMINITIALS").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("CITY"))
                NewNode.ChildNodes.Item(2).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/CITY").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("NICKNAME"))
                NewNode.ChildNodes.Item(3).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/NICKNAME").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("LEAGUE"))
                NewNode.ChildNodes.Item(4).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/LEAGUE").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("NUMBER"))
                NewNode.ChildNodes.Item(5).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/NUMBER").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("BGKOLOR"))
                NewNode.ChildNodes.Item(6).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/BGKOLOR").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("FGKOLOR"))
                NewNode.ChildNodes.Item(7).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/FGKOLOR").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("HELMET"))
                NewNode.ChildNodes.Item(8).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/HELMET").InnerText.Trim)

                ' COACH becomes child 9 of TEAMDATA; inside it BUNT, HITRUN, STEAL, RUN, DEFENSE,
                ' PITCHING and TMBASELINE are appended at indexes 0 to 6, and the ChildNodes(n)
                ' calls below rely on that order.
                TeamNode = NewNode.AppendChild(xmlExport.CreateElement("COACH"))
                nc = xmlExport.CreateAttribute("name")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH").Attributes("name").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                ' BUNT is COACH child 0, so the attributes and SIT elements that follow are
                ' attached through TeamNode.ChildNodes(0).
                TeamNode.AppendChild(xmlExport.CreateElement("BUNT"))
                nc = xmlExport.CreateAttribute("inning")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT").Attributes("inning").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(0).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("out1")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT").Attributes("out1").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(0).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("proficiency")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT").Attributes("proficiency").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(0).Attributes.Append(nc)
                ' Eight SIT elements are copied in a fixed order, each needing a matching element
                ' under the source COACH/BUNT node.
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT000"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT000").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT100"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT100").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT010"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT010").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT001"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT001").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT110"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT110").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT101"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT101").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT011"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT011").InnerText.Trim
                DataNode = TeamNode.ChildNodes(0).AppendChild(xmlExport.CreateElement("SIT111"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/BUNT/SIT111").InnerText.Trim

                ' HITRUN is COACH child 1; beyond the BUNT pattern it has a runnerProficiency
                ' attribute and a trailing COUNT element.
                TeamNode.AppendChild(xmlExport.CreateElement("HITRUN"))
                nc = xmlExport.CreateAttribute("out1")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN").Attributes("out1").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(1).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("proficiency")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN").Attributes("proficiency").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(1).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("runnerProficiency")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN").Attributes("runnerProficiency").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(1).Attributes.Append(nc)
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT000"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT000").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT100"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT100").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT010"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT010").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT001"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT001").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT110"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT110").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT101"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT101").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT011"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT011").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("SIT111"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/SIT111").InnerText.Trim
                DataNode = TeamNode.ChildNodes(1).AppendChild(xmlExport.CreateElement("COUNT"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/HITRUN/COUNT").InnerText.Trim

                ' STEAL is COACH child 2, with out0, out1 and out2 plus proficiency attributes,
                ' the same eight SIT elements and a COUNT.
                TeamNode.AppendChild(xmlExport.CreateElement("STEAL"))
                nc = xmlExport.CreateAttribute("out0")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL").Attributes("out0").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(2).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("out1")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL").Attributes("out1").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(2).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("out2")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL").Attributes("out2").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(2).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("proficiency")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL").Attributes("proficiency").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(2).Attributes.Append(nc)
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT000"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT000").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT100"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT100").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT010"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT010").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT001"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT001").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT110"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT110").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT101"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT101").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT011"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT011").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("SIT111"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/SIT111").InnerText.Trim
                DataNode = TeamNode.ChildNodes(2).AppendChild(xmlExport.CreateElement("COUNT"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/STEAL/COUNT").InnerText.Trim

                ' RUN is COACH child 3; its proficiency is held as a PROFICIENCY child element
                ' instead of an attribute.
                TeamNode.AppendChild(xmlExport.CreateElement("RUN"))
                nc = xmlExport.CreateAttribute("out0")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/RUN").Attributes("out0").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(3).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("out1")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/RUN").Attributes("out1").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(3).Attributes.Append(nc)
                nc = xmlExport.CreateAttribute("out2")
                nc.Value = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/RUN").Attributes("out2").InnerText.Trim()
                TeamNode.Attributes.Append(nc)
                TeamNode.ChildNodes(3).Attributes.Append(nc)
                DataNode = TeamNode.ChildNodes(3).AppendChild(xmlExport.CreateElement("PROFICIENCY"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/RUN/PROFICIENCY").InnerText.Trim

                ' DEFENSE is COACH child 4 and has only child elements: four IN entries,
                ' POSITIONFIELDERS and HOLD1 to HOLD3.
                TeamNode.AppendChild(xmlExport.CreateElement("DEFENSE"))
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("IN001"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/IN001").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("IN101"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/IN101").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("IN011"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/IN011").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("IN111"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/IN111").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("POSITIONFIELDERS"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/POSITIONFIELDERS").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("HOLD1"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/HOLD1").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("HOLD2"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/HOLD2").InnerText.Trim
                DataNode = TeamNode.ChildNodes(4).AppendChild(xmlExport.CreateElement("HOLD3"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/DEFENSE/HOLD3").InnerText.Trim

                ' PITCHING is COACH child 5, holding STARTER and CLOSER.
                TeamNode.AppendChild(xmlExport.CreateElement("PITCHING"))
                DataNode = TeamNode.ChildNodes(5).AppendChild(xmlExport.CreateElement("STARTER"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/PITCHING/STARTER").InnerText.Trim
                DataNode = TeamNode.ChildNodes(5).AppendChild(xmlExport.CreateElement("CLOSER"))
                DataNode.InnerText = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/PITCHING/CLOSER").InnerText.Trim
                ' TMBASELINE is COACH child 6 and carries plain text, with no attributes.
                TeamNode.AppendChild(xmlExport.CreateElement("TMBASELINE"))
                TeamNode.ChildNodes(6).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/COACH/TMBASELINE").InnerText.Trim)

                NewNode.AppendChild(xmlExport.CreateElement("STATS"))
                ' STATS is TEAMDATA child 10, after the nine simple elements (0 to 8) and COACH
                ' (9); its text comes from the STATSDATA section, not from the LEAGUE team record.
                NewNode.ChildNodes(10).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & j1 & "]/STATS").InnerText.Trim)

                ' STADIUM becomes TEAMDATA child 11; NAME to TURF fill its indexes 0 to 6.
                TeamNode = NewNode.AppendChild(xmlExport.CreateElement("STADIUM"))
                TeamNode.AppendChild(xmlExport.CreateElement("NAME"))
                TeamNode.ChildNodes.Item(0).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/NAME").InnerText.Trim)
                TeamNode.AppendChild(xmlExport.CreateElement("FENCECOLOR"))
                TeamNode.ChildNodes.Item(1).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/FENCECOLOR").InnerText.Trim)
                TeamNode.AppendChild(xmlExport.CreateElement("HOT"))
                TeamNode.ChildNodes.Item(2).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/HOT").InnerText.Trim)
                TeamNode.AppendChild(xmlExport.CreateElement("COLD"))
                TeamNode.ChildNodes.Item(3).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/COLD").InnerText.Trim)
                TeamNode.AppendChild(xmlExport.CreateElement("WIND"))
                TeamNode.ChildNodes.Item(4).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/WIND").InnerText.Trim)
                TeamNode.AppendChild(xmlExport.CreateElement("PRECIPITATION"))
                TeamNode.ChildNodes.Item(5).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/PRECIPITATION").InnerText.Trim)
                TeamNode.AppendChild(xmlExport.CreateElement("TURF"))
                TeamNode.ChildNodes.Item(6).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/TURF").InnerText.Trim)

                ' Exactly 15 DIMENSIONS entries are copied per stadium, and every one must exist
                ' in the source.
                For k1 = 1 To 15
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/DIMENSIONS[" & k1 & "]")

                    TeamNode.AppendChild(xmlExport.CreateElement("DIMENSIONS"))
                    ' Dimension k1 sits at STADIUM child index 6 + k1 after the seven fixed
                    ' elements; k1 = 1 gives index 7 and k1 = 15 gives index 21.
                    TeamNode.ChildNodes.Item(6 + k1).InnerText = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/DIMENSIONS[" & k1 & "]").InnerText.Trim)

                    nc = xmlExport.CreateAttribute("lane")
                    ' The lane attribute is computed by GetLaneFromNumber from the position k1 and
                    ' is not read from the source node.
                    nc.Value = GetLaneFromNumber(k1)
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(6 + k1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("height")
                    nc.Value = Trim2(DataNode.GetAttribute("height"))
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(6 + k1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("shade")
                    nc.Value = Trim2(DataNode.GetAttribute("shade"))
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(6 + k1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("distance")
                    nc.Value = Trim2(DataNode.GetAttribute("distance"))
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(6 + k1).Attributes.Append(nc)
                Next

                ' WEATHER is appended inside STADIUM after the dimensions, at index 22; StType is
                ' its only attribute.
                WeatherNode = TeamNode.AppendChild(xmlExport.CreateElement("WEATHER"))
                nc = xmlExport.CreateAttribute("StType")
                nc.Value = Trim2(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/WEATHER").Attributes("StType").InnerText.Trim)
                WeatherNode.Attributes.Append(nc)

                ' Twelve MONTH entries are read, and each must exist because its attributes are
                ' read without a check.
                For k1 = 1 To 12
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/STADIUM/WEATHER/MONTH[" & k1 & "]")
                    WeatherNode.AppendChild(xmlExport.CreateElement("MONTH"))

                    ' WEATHER has no child elements other than the months, so month k1 is child k1
                    ' - 1; each MONTH carries only attributes and empty text.
                    WeatherNode.ChildNodes(k1 - 1).InnerText = ""


                    nc = xmlExport.CreateAttribute("num")
                    nc.Value = k1.ToString
                    WeatherNode.Attributes.Append(nc)
                    WeatherNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("THi")
                    nc.Value = Trim2(DataNode.GetAttribute("THi"))
                    WeatherNode.Attributes.Append(nc)
                    WeatherNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("TLo")
                    nc.Value = Trim2(DataNode.GetAttribute("TLo"))
                    WeatherNode.Attributes.Append(nc)
                    WeatherNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("TAvg")
                    nc.Value = Trim2(DataNode.GetAttribute("TAvg"))
                    WeatherNode.Attributes.Append(nc)
                    WeatherNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("Rain")
                    nc.Value = Trim2(DataNode.GetAttribute("Rain"))
                    WeatherNode.Attributes.Append(nc)
                    WeatherNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("Wind")
                    nc.Value = Trim2(DataNode.GetAttribute("Wind"))
                    WeatherNode.Attributes.Append(nc)
                    WeatherNode.ChildNodes(k1 - 1).Attributes.Append(nc)
                Next

                ' Each team has exactly 100 PLAYER slots, copied in order; every slot must exist
                ' in the source even when it is empty.
                TeamNode = NewNode.AppendChild(xmlExport.CreateElement("PLAYERS"))
                For k1 = 1 To 100
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/PLAYERS/PLAYER[" & k1 & "]")
                    TeamNode.AppendChild(xmlExport.CreateElement("PLAYER"))


                    ' PLAYERS holds only PLAYER children, so slot k1 is child k1 - 1.
                    TeamNode.ChildNodes(k1 - 1).InnerText = Trim2(DataNode.InnerText.Trim)
                    nc = xmlExport.CreateAttribute("num")
                    nc.Value = k1.ToString
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("retro")
                    ' A slot whose text evaluates to zero under Val, such as "0" or an empty
                    ' string, is exported with a blank retro; other slots copy the source retro
                    ' attribute.
                    If Val(DataNode.InnerText.Trim) = 0 Then
                        nc.Value = ""
                    Else
                        nc.Value = DataNode.GetAttribute("retro").Trim()
                    End If
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("active")
                    nc.Value = DataNode.GetAttribute("active").Trim()
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("fatigue")
                    nc.Value = DataNode.GetAttribute("fatigue").Trim()
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(k1 - 1).Attributes.Append(nc)

                    nc = xmlExport.CreateAttribute("lastplayed")
                    nc.Value = DataNode.GetAttribute("lastplayed").Trim()
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(k1 - 1).Attributes.Append(nc)
                Next

                ' Ten lineups of nine slots each are copied; attributes here are appended to
                ' freshly created nodes, so no ChildNodes indexing is involved.
                TeamNode = NewNode.AppendChild(xmlExport.CreateElement("LINEUPS"))
                For k1 = 1 To 10
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/LINEUPS/LINEUP[" & k1 & "]")
                    ' LineupNode is reused to hold the current LINEUP element; it earlier referred
                    ' to DIVISIONS, PLAYERDATA and SCHEDDATA.
                    LineupNode = TeamNode.AppendChild(xmlExport.CreateElement("LINEUP"))
                    nc = xmlExport.CreateAttribute("num")
                    nc.Value = k1.ToString
                    LineupNode.Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("name")
                    nc.Value = DataNode.GetAttribute("name").Trim()
                    LineupNode.Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("freqL")
                    nc.Value = DataNode.GetAttribute("freqL").Trim()
                    LineupNode.Attributes.Append(nc)
                    nc = xmlExport.CreateAttribute("freqR")
                    nc.Value = DataNode.GetAttribute("freqR").Trim()
                    LineupNode.Attributes.Append(nc)
                    ' Each slot keeps its 1-based position as num next to the copied pos attribute
                    ' and player text.
                    For l1 = 1 To 9
                        DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/LINEUPS/LINEUP[" & k1 & "]/SLOT[" & l1 & "]")
                        SlotNode = LineupNode.AppendChild(xmlExport.CreateElement("SLOT"))
                        SlotNode.InnerText = Trim2(DataNode.InnerText.Trim)
                        nc = xmlExport.CreateAttribute("num")
                        nc.Value = l1.ToString
                        SlotNode.Attributes.Append(nc)
                        nc = xmlExport.CreateAttribute("pos")
                        nc.Value = DataNode.GetAttribute("pos").Trim()
                        SlotNode.Attributes.Append(nc)
                    Next
                Next

                ' The rotation has a fixed count of 20 PITCHER entries; each must exist in the
                ' source.
                TeamNode = NewNode.AppendChild(xmlExport.CreateElement("ROTATION"))
                For k1 = 1 To 20
                    DataNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & j1 & "]/ROTATION/PITCHER[" & k1 & "]")
                    TeamNode.AppendChild(xmlExport.CreateElement("PITCHER"))
                    ' ROTATION holds only PITCHER children, so pitcher k1 is child k1 - 1, and its
                    ' text is copied trimmed.
                    TeamNode.ChildNodes(k1 - 1).InnerText = DataNode.InnerText.Trim
                    nc = xmlExport.CreateAttribute("num")
                    nc.Value = k1.ToString
                    TeamNode.Attributes.Append(nc)
                    TeamNode.ChildNodes(k1 - 1).Attributes.Append(nc)
                Next

                ' The completed TEAMDATA is attached as a deep clone, so reassigning NewNode on
                ' the next pass leaves the exported copy unchanged.
                xmlExport.DocumentElement.AppendChild(NewNode.CloneNode(True))
            Next

            tbTxtAction.Text = "Saving file"
            ' Save overwrites the skeleton file with the full document, including the header and
            ' every team appended above.
            xmlExport.Save(TFile)
            ' Resetting the bar and showing Finished happens only after a successful save, since
            ' an exception earlier leaves the method before this point.
            ProgressBar1.Value = 0
            tbTxtAction.Text = "Finished"
            Me.Cursor = Cursors.Default
        End If
    End Sub

End Class
