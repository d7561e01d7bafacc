' Lets the user assign the current team's pitchers to rotation and bullpen slots and saves each
' assignment into the league XML document (xmlBB) as soon as it is made. On load, the team combo
' and the PlayerList lookup table are filled, then ShowTeam lists the team's pitchers while
' ShowLineup shows the saved slots. ShowTeam must run before a slot button or List1 is used,
' because it refills Pitchers, whose entry at index n is the record number of List1 row n-1.
' ShowLineup turns the stored ROTATION text back into record numbers in Rotation and draws each
' slot's name, throwing hand and ratings.
Imports System.Xml
Partial Public Class frmRotation
    Inherits System.Windows.Forms.Form

    Private Sub tbBtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, tbBtnExit.Click
        Me.Close()
    End Sub

    Private Sub btnRot1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRot4.Click, btnRot3.Click, btnRot2.Click, btnRot1.Click, btnReliefLng4.Click, btnReliefLng3.Click, btnReliefLng2.Click, btnReliefLng1.Click, btnReliefMidR.Click, btnReliefMidL.Click, btnReliefSetR.Click, btnReliefSetL.Click, btnReliefClose.Click, btnRot10.Click, btnRot9.Click, btnRot8.Click, btnRot7.Click, btnRot6.Click, btnRot5.Click
        Dim tl As XmlElement
        ' With nothing selected, SelectedIndex is -1, so the test sees 0 and leaves without
        ' changing anything.
        If List1.SelectedIndex + 1 < 1 Then Exit Sub
        ' The button's Tag is the slot number, for example Tag "11" puts the pitcher in slot 11,
        ' which ShowLineup shows as closer. Pitchers is read at SelectedIndex + 1 because ShowTeam
        ' fills it from 1 in List1 order.
        Rotation(Val(sender.tag)) = Pitchers(List1.SelectedIndex + 1)

        tl = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/ROTATION/PITCHER[" & Val(sender.TAG) & "]")
        ' The slot stores the ExtractRetro text rather than the record number, and ShowLineup maps
        ' it back through FindPlayerRetro and PlayerList.
        tl.InnerText = ExtractRetro(Rotation(Val(sender.TAG)))
        ' The whole document is written to disk on every slot change, before the labels are
        ' redrawn.
        SaveBBFile(xmlBB, BBFile)
        ShowLineup()

    End Sub

    Private Sub frmRotation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim X As Short
        Dim TT As String
        TT = ""
        ' Teams are read as exactly 80 TEAMDATA entries, so combo row i matches TEAMDATA[i + 1],
        ' which the SelectedIndexChanged handler relies on.
        For X = 1 To 80
            TT = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & X & "]/TEAMNAME").InnerText.Trim
            tbCboTeams.Items.Add(TT)
            If X = TeamCurrentRecord Then tbTxtTeamName.Text = TT
        Next


        For X = 1 To PlayerLast
            ' PlayerList holds each player's ExtractRetro text by record number and is the table
            ' ShowLineup searches.
            PlayerList(X) = ExtractRetro(X)
        Next
        PlayerList(0) = "0"

        ShowTeam()
        ShowLineup()
    End Sub
    Public Sub ShowTeam()
        Dim tl As XmlElement
        Dim Pname As String
        Dim X As Short
        Dim MS As Short
        Dim PX As Short
        Dim THOW As String
        Dim STATLINE As String
        Dim BGC As Integer
        Dim FGC As Integer
        Dim JOB As String
        X = 0
        Pname = ""
        THOW = ""
        STATLINE = ""
        JOB = ""
        ' Team colours are stored as numeric Win32 colour values and converted with
        ' ColorTranslator.FromWin32.
        FGC = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/FGKOLOR").InnerText.Trim)
        BGC = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/BGKOLOR").InnerText.Trim)
        tbTxtTeamName.BackColor = ColorTranslator.FromWin32(BGC)
        tbTxtTeamName.ForeColor = ColorTranslator.FromWin32(FGC)
        List1.Items.Clear()
        lstStats.Items.Clear()
        ' Clearing all 100 entries keeps pitchers from a previously shown team from lingering past
        ' the new team's last row.
        For MS = 1 To 100 : Pitchers(MS) = 0 : Next
        For MS = 1 To 100
            ' A roster entry of 0 is an empty spot and is skipped.
            PX = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/PLAYERS/PLAYER[" & MS & "]").InnerText.Trim)
            If PX = 0 Then GoTo NOT1
            tl = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]")


            Pname = ""
            THOW = ""
            STATLINE = ""
            ' Only roster players for which FindPos(PX, "1") is true are listed, and X counts them
            ' so that Pitchers(X) lines up with List1 row X-1.
            If FindPos(PX, "1") Then
                X = X + 1 : Pitchers(X) = PX
                THOW = tl.GetAttribute("throws") & "  " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]/PITCH/vsLHBFast").InnerText.Trim, 12) & " " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]/PITCH/vsLHBBrk").InnerText.Trim, 12) & " " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]/PITCH/vsRHBFast").InnerText.Trim, 12) & " " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]/PITCH/vsRHBBrk").InnerText.Trim, 12)
                tl = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]/STATS")
                ' A pitcher is SP when his starts exceed his other appearances: G=30, GS=20 gives
                ' 20 > 10 and SP, but G=30, GS=15 gives 15 > 15 false and RP.
                If Val(tl.GetAttribute("GS").Trim) > Val(tl.GetAttribute("G").Trim) - Val(tl.GetAttribute("GS").Trim) Then
                    JOB = "SP"
                Else : JOB = "RP"
                End If
                ' With no innings pitched, the stat line stays empty and the hand and ratings text
                ' is cleared, so the List1 row shows only job and name.
                If Val(tl.GetAttribute("IP")) > 0 Then STATLINE = "W-" & tl.GetAttribute("W") & " L-" & tl.GetAttribute("L") & " Sv-" & tl.GetAttribute("SV") & " ERA-" & tl.GetAttribute("ERA") _
                    & " IP-" & tl.GetAttribute("IP") & " G-" & tl.GetAttribute("G") & " GS-" & tl.GetAttribute("GS") & vbCrLf & _
                    "     OBA-" & tl.GetAttribute("BBA") & " SO-" & tl.GetAttribute("SOA") & " H-" & tl.GetAttribute("HA") & " HR-" & tl.GetAttribute("HRA") _
                    Else THOW = ""
                tl = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PX & "]")

                ' display pitcher stats or name/handed
                lstStats.Items.Add(tl.GetAttribute("last").Trim & ", " & tl.GetAttribute("first") & " " & STATLINE)
                Pname = JOB & " " & tl.GetAttribute("last").Trim & ", " & tl.GetAttribute("first")
                ' The name is cut to 24 characters and padded to 25 so the ratings column lines
                ' up, for example an 18-character name gets 7 spaces and a 24-character one gets
                ' 1, so Space never gets a negative count.
                Pname = Mid(Pname, 1, 24)
                List1.Items.Add(Pname & Space(25 - Len(Pname)) & THOW)
            End If
NOT1:
        Next

    End Sub

    Private Sub List1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.Click
        ' Sets the record that btnDisplayPlayer_Click checks before opening the player display.
        PlayerCurrentRecord = Pitchers(List1.SelectedIndex + 1)
    End Sub
    Public Sub ShowLineup()
        Dim PL As String
        Dim POSX As Short
        Dim tl As XmlElement
        Dim L1 As String
        Dim RATING As String

        tbTxtTeamName.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/TEAMNAME").InnerText.Trim

        lblRotation1.Text = "" : lblRotation2.Text = "" : lblRotation3.Text = "" : lblRotation4.Text = ""
        lblRotation5.Text = "" : lblRotation6.Text = "" : lblRotation7.Text = "" : lblRotation8.Text = ""
        lblRotation9.Text = "" : lblRotation10.Text = "" : lblCloser.Text = "" : lblSetupL.Text = ""
        lblSetupR.Text = "" : lblMiddleL.Text = "" : lblMiddleL.Text = "" : lblLong1.Text = "" : lblLong2.Text = ""

        lblLong3.Text = "" : lblLong4.Text = ""

        ' All 20 stored ROTATION entries are converted into Rotation, but only slots 1 to 19 have
        ' labels below.
        For POSX = 1 To 20
            tl = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & TeamCurrentRecord & "]/ROTATION/PITCHER[" & POSX & "]")
            Rotation(POSX) = FindPlayerRetro(tl.InnerText.Trim, PlayerList)
        Next
        For POSX = 1 To 19
            ' The Rotation array is passed whole as the ParamArray and each Fill function indexes
            ' it by slot.
            PL = FillPlatoon(POSX, Rotation)
            L1 = FillLeftRight(POSX, Rotation)
            RATING = FillRating(Rotation(POSX))
            Select Case POSX

                Case 1 : lblRotation1.Text = PL : lblRat1.Text = RATING : lblLR1.Text = L1
                Case 2 : lblRotation2.Text = PL : lblRat2.Text = RATING : lblLR2.Text = L1
                Case 3 : lblRotation3.Text = PL : lblRat3.Text = RATING : lblLR3.Text = L1
                Case 4 : lblRotation4.Text = PL : lblRat4.Text = RATING : lblLR4.Text = L1
                Case 5 : lblRotation5.Text = PL : lblRat5.Text = RATING : lblLR5.Text = L1
                Case 6 : lblRotation6.Text = PL : lblRat6.Text = RATING : lblLR6.Text = L1
                Case 7 : lblRotation7.Text = PL : lblRat7.Text = RATING : lblLR7.Text = L1
                Case 8 : lblRotation8.Text = PL : lblRat8.Text = RATING : lblLR8.Text = L1
                Case 9 : lblRotation9.Text = PL : lblRat9.Text = RATING : lblLR9.Text = L1
                Case 10 : lblRotation10.Text = PL : lblRat10.Text = RATING : lblLR10.Text = L1
                Case 11 : lblCloser.Text = PL : lblRatCls.Text = RATING : lblLRCls.Text = L1
                Case 12 : lblSetupL.Text = PL : lblRatSetL.Text = RATING : lblLRSetL.Text = L1
                Case 13 : lblSetupR.Text = PL : lblRatSetR.Text = RATING : lblLRSetR.Text = L1
                Case 14 : lblMiddleL.Text = PL : lblRatMidL.Text = RATING : lblLRMidL.Text = L1
                Case 15 : lblMiddleR.Text = PL : lblRatMidR.Text = RATING : lblLRMidR.Text = L1
                Case 16 : lblLong1.Text = PL : lblRatLng1.Text = RATING : lblLRLng1.Text = L1
                Case 17 : lblLong2.Text = PL : lblRatLng2.Text = RATING : lblLRLng2.Text = L1
                Case 18 : lblLong3.Text = PL : lblRatLng3.Text = RATING : lblLRLng3.Text = L1
                Case 19 : lblLong4.Text = PL : lblRatLng4.Text = RATING : lblLRLng4.Text = L1
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Returns an empty string both for slot value 0 and when the lookup throws, such as when the
    ''' node is not found and tl is Nothing.
    ''' </summary>
    Public Function FillPlatoon(ByVal x As Short, ByVal ParamArray y() As Short) As String
        ' given short integer in aBATTERS, return 
        ' string of "lastname, firstname"
        If y(x) <> 0 Then
            Dim tl As XmlElement
            tl = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y(x) & "]")
            Try
                Return tl.GetAttribute("last") & ", " & tl.GetAttribute("first")
            Catch ex As Exception
                Return ""
            End Try
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Returns the player's throws attribute, or an empty string for 0 or a failed lookup, the same
    ''' as FillPlatoon.
    ''' </summary>
    Public Function FillLeftRight(ByVal x As Short, ByVal ParamArray y() As Short) As String
        If y(x) <> 0 Then
            Dim tl As XmlElement
            tl = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y(x) & "]")
            Try
                Return tl.GetAttribute("throws")
            Catch ex As Exception
                Return ""
            End Try
        Else : Return ""
        End If
    End Function
    ''' <summary>
    ''' Builds the same four TildaParser(..., 12) ratings that ShowTeam shows in List1, split by
    ''' spaces, and returns an empty string for 0 or on any lookup error.
    ''' </summary>
    Public Function FillRating(ByVal y As Short) As String
        Dim rr As String = ""
        Try
            If y <> 0 Then
                rr = TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y & "]/PITCH/vsLHBFast").InnerText.Trim, 12) & " " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y & "]/PITCH/vsLHBBrk").InnerText.Trim, 12) & " " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y & "]/PITCH/vsRHBFast").InnerText.Trim, 12) & " " & TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & y & "]/PITCH/vsRHBBrk").InnerText.Trim, 12)
            End If
        Catch ex As Exception
            rr = ""
        End Try
        Return rr
    End Function


    Private Sub tbCboTeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbCboTeams.SelectedIndexChanged
        ' The combo is zero-based and team records are one-based, so row 0 is TEAMDATA[1], and
        ' both lists are rebuilt for the new team.
        TeamCurrentRecord = tbCboTeams.SelectedIndex + 1
        tbTxtTeamName.Text = tbCboTeams.Text
        ShowTeam()
        ShowLineup()
    End Sub

    Private Sub btnDisplayPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayPlayer.Click
        ' The player form opens only once a record has been chosen, modally, so this form waits
        ' until it closes.
        If PlayerCurrentRecord < 1 Then Exit Sub
        Dim dp As New frmDisplayPlayer
        dp.ShowDialog()
    End Sub

End Class
