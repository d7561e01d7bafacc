' Makes sure every player has a complete stats entry when the form loads, then fills the team
' controls and opens a starting view. Each player index is read from the roster and matched to its
' stats row: the row is created if absent, and blank first, last, team and retro attributes are
' copied from the roster before the whole league XML is saved once. Team names for 80 positions
' then go into the combo and list boxes. The current team, defaulting to Home, is selected, and
' either the mini box score or the season stats view is opened by clicking its button.
Option Explicit On
Imports System.IO
Imports System.Xml

Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toolbar button and menu item share this handler.
    ''' </summary>
    Private Sub tbBtnExit_Click_1(sender As Object, e As EventArgs) Handles tbBtnExit.Click, mnuExit.Click

        Me.Close()

    End Sub

    Private Sub frmStats_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim t As Short
        Dim ThisEntry As XmlElement
        Dim TeamAbbr As String = ""
        Dim Temp As String = ""
        Dim AreTeamRep As Boolean = False
        Dim TeamDesc(1) As String

        ' Buttons stay disabled during loading and are re-enabled at the end; the corrupt-file
        ' Exit Sub returns before that.
        Call EnableButtons(False)

        ToolStripProgressBar1.Maximum = PlayerLast

        tbTxtInfo.Width = 50

        t = 0
        ' XPath positions are 1-based, so t runs 1..PlayerLast; with PlayerLast = 3 the body runs
        ' for t = 1, 2, 3 and the loop stops.
        Do

            ' Lets the progress bar repaint during the long loop.
            Application.DoEvents()
            t = t + 1
            If t > PlayerLast Then
                t = PlayerLast
            End If

            ToolStripProgressBar1.Value = t

            Try
                ' The roster's retro abbreviation is the reference value for the consistency check
                ' below.
                TeamAbbr = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & t & "]").Attributes("retro").InnerText.Trim
                ThisEntry = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]")
                If ThisEntry Is Nothing Then
                    ' A missing row is created, then selected again so the blank-attribute fill
                    ' can run on it.
                    Call CreatePlayerStatEntry(t)
                    ThisEntry = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]")
                End If
                If Not ThisEntry Is Nothing Then
                    Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]").Attributes("first").InnerText.Trim
                    If Temp = "" Then
                        Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & t & "]").Attributes("first").InnerText.Trim
                        ThisEntry = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]")
                        ThisEntry.SetAttribute("first", Temp)
                    End If
                    Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]").Attributes("last").InnerText.Trim
                    If Temp = "" Then
                        Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & t & "]").Attributes("last").InnerText.Trim
                        ThisEntry = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]")
                        ThisEntry.SetAttribute("last", Temp)
                    End If
                    Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]").Attributes("team").InnerText.Trim
                    If Temp = "" Then
                        ' A blank stats team is filled from the roster's MLB attribute, not from a
                        ' team attribute.
                        Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & t & "]").Attributes("MLB").InnerText.Trim
                        ThisEntry = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]")
                        ThisEntry.SetAttribute("team", Temp)
                    End If
                    Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]").Attributes("retro").InnerText.Trim
                    If Temp = "" Then
                        ThisEntry = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]")
                        ThisEntry.SetAttribute("retro", TeamAbbr)
                    End If
                    ' Re-read after the possible fill, so a blank retro always passes and only a
                    ' differing stored abbreviation counts as corruption.
                    Temp = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t & "]").Attributes("retro").InnerText.Trim
                Else
                    Temp = ""
                End If
                If TeamAbbr <> Temp Then
                    MsgBox("This stats file appears to be corrupt.  Exiting subroutine.")
                    Exit Sub
                End If
            Catch Ex As Exception

                ' An exception is shown for this player only, and the loop moves on to the next
                ' index.
                MsgBox(Ex.ToString)

            End Try

        Loop While t < PlayerLast

        ' All fills made in the loop are written back to BBFile in a single save.
        Call SaveBBFile(xmlBB, BBFile)

        ToolStripProgressBar1.Value = 0

        If TeamCurrentRecord = 0 Then
            TeamCurrentRecord = Home
        End If

        ' TeamDesc(1) holds each name as it is read; TeamDesc(0) keeps the name at position
        ' TeamCurrentRecord. The list boxes use the TeamNames array instead of the XML.
        For t = 1 To 80

            TeamDesc(1) = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t & "]/TEAMNAME").InnerText.Trim
            tbCboTeams.Items.Add(TeamDesc(1))

            If t = TeamCurrentRecord Then
                TeamDesc(0) = TeamDesc(1)
            End If

            lstTeams.Items.Add(TeamNames(t))
            lstTeamsExtracted.Items.Add(TeamNames(t))
        Next

        ' These boxes are filled after the Home fallback above.
        tbCboTeams.Text = TeamDesc(0)
        tbTxtTeamName.Text = TeamDesc(0)

        Call PopulatePlayerList()
        Call PopulatePitcherList()

        ' An existing StatsFile opens the mini box score; otherwise season stats are shown.
        If File.Exists(StatsFile) Then
            tbBtnMiniBoxScore.Enabled = True
            tbBtnMiniBoxScore.PerformClick()
        Else
            tbBtnSeasonStats.Enabled = True
            tbBtnSeasonStats.PerformClick()
        End If

        Call EnableButtons(True)

    End Sub

End Class
