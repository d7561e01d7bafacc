Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Private Sub AutoBatterChange(ByVal VH As String, ByVal x As Short)

        ' x>0 = brings in the batter number for the currently batting team (pinch hitters, etc)
        ' x=-1 - This lineup change first sets the pitcher verbiage.
        ' All vectors chg before we return to setup the batter for x=-1
        ' x=0 - Gets the next batter.

        If x < 1 And CBS <> 15 Then Exit Sub

        Dim DumyBench() As Short
        Dim AddedBenchPlayer As Boolean
        Dim DumyLineup() As Short
        Dim f As Short
        Dim Batter As Short
        Dim BLast As Short
        Dim N, BnchPosition As Short
        Dim Pinch As Boolean
        Dim TeamName As String

        N = 0
        BnchPosition = 0
        TeamName = ""
        ReDim DumyLineup(20)
        ReDim DumyBench(100)
        AddedBenchPlayer = True

        Pinch = True          'Assume we are bringing in a pinch hitter 
        BC = ""             'This is NOT a special event

        If VH = "V" Then
            N = 1
            TeamName = lblScoreBoardV.Text.Trim
            BnchPosition = BatterV
            ' DumyLineup becomes the same array as VLineup, so every swap below changes the team's
            ' lineup directly. The bench is copied instead, and Array.Copy throws if VBench holds
            ' more than the 101 entries DumyBench has room for.
            DumyLineup = VLineup
            System.Array.Copy(VBench, DumyBench, VBench.Length)
        Else
            N = 2
            TeamName = lblScoreBoardH.Text.Trim
            BnchPosition = BatterH
            DumyLineup = HLineup
            System.Array.Copy(HBench, DumyBench, HBench.Length)
        End If

        ' BatterV or BatterH is the lineup index of the player at bat, and his ID is what the loop
        ' below searches for. If that slot is empty, Batter is 0 and every empty slot from 1 to 10
        ' takes BLast.
        Batter = DumyLineup(BnchPosition)     'Batter is the Lineup Trying to be replaced as long as x<>0
        If x > 0 Then   'PINCH HITTER!!
            BLast = x    'Brings in batter from bench.  If ABC calls for DH, BLast already set.
        Else
            ' Reached only when x is below 1 and CBS is 15. It also needs the changing team's
            ' PSlotV or PSlotH to be 10, and BLast becomes the player held in slot 10.
            If CBS = 15 And ((VH = "V" And PSlotV = 10) Or (VH <> "V" And PSlotH = 10)) Then ' Bring in the DH
                If VH = "V" Then
                    PSlotV = -1
                Else
                    PSlotH = -1
                End If

                BLast = DumyLineup(10)
                DumyLineup(BnchPosition + 10) = 1
                AddedBenchPlayer = True
                Pinch = False
            Else 'tHIS IS NOT the DH upgrade
                Exit Sub
            End If
        End If

        ' After the batter change, BLast is the batter in the spot in the lineup that we care about.  BLast>0 means we need to do further chgs to the Fielding lineup (see below)

        For f = 1 To 10
            If DumyLineup(f) = Batter Then  'LOCATION of the swap
                DumyLineup(f) = BLast       'Chged the batting lineup to show the new batter
                LabelizePlayer(BLast, VH, f)
                If Pinch = True Then
                    ' A slot that was playing position 1 also sets slot 10's fielding value to 11.
                    If DumyLineup(f + 10) = 1 Then DumyLineup(20) = 11
                    DumyLineup(f + 10) = 11  'Reflects that the upgrade takes place instantly
                    ' 11 is one of the fielding values AutoFixDefense treats as still needing a
                    ' position.
                    DropDownPositions(BLast, VH, BnchPosition, 11)
                    Hitter = BLast
                    rtfPBP.Clear()
                    lblScoring.Text = ExtractLastName(BLast) & " is pinch-hitting for " & ExtractLastName(Batter) & vbCrLf & vbCrLf
                Else
                    If AddedBenchPlayer = True Then
                        DropDownPositions(BLast, VH, BnchPosition, DumyLineup(f + 10))  'Reflects so player can stay on bench and drop down as needed to match bullpen values
                        rtfPBP.Clear()
                        lblScoring.Text = "The DH has been forfeited by " & TeamName & vbCrLf & vbCrLf
                    Else
                        DumyLineup(f + 10) = 0
                        DropDownPositions(BLast, VH, BnchPosition, 0)
                        rtfPBP.Clear()
                        lblScoring.Text = ExtractLastName(BLast) & " enters the game for " & ExtractLastName(Batter) & vbCrLf & vbCrLf
                    End If
                End If
                DisplayRunners()
            End If
        Next

        ' Both the outgoing and the incoming player are zeroed in the dressed roster before
        ' PopulateBench(N) runs. This is skipped when CBS is 0.
        If CBS <> 0 Then
            For f = 1 To Dressed
                If Rosters(N, f) = Batter Or Rosters(N, f) = BLast Then Rosters(N, f) = 0
            Next
        End If

        PopulateBench(N)
    End Sub

    Private Sub AutoFixDefense()
        ' This sub automatically fixes defensive issues by swapping the defensive players to cover errors in the lineup or add
        ' positions to unqualified DL players.
        ' Checks each position (1-9) to see if 1 and only 1 player has the value, if not, swaps unqualified players and adjust for 
        ' Double or triple assignment of positions so that each position (1-9) has a unique player assigned except when players have DLLevel > 14 (unlimited defensive range)

        Dim X As Short       'Index for safty position
        Dim Pos As Short
        Dim SwapBackPosition As Short
        Dim PosCount As Short     'Number of fielding spots in the lineup (10 with the DH)
        Dim P, m, SP, j As Short  'Pointer(s)
        Dim DLLevel() As Short    ' Lineup spots where the duplicated fielder was found (max 2)
        Dim ChangeValue As Short  'Tells the # of the safety man to put in the open fielding spot
        Dim DisplayFielders() As Boolean  ' Used to see if a fielder is out of position
        Dim tmp, M1, M3, tmp2 As Short  ' General Counters
        Dim SkippedOver As Boolean  'Tells if we gave up trying to assign a defender

        Dim sb As String = ""
        Dim D() As Short
        Dim B() As Short
        Dim C() As Short
        Dim PitcherTest As Boolean

        ReDim D(20)
        ReDim B(100)
        ReDim C(100)
        ReDim DisplayFielders(12)
        SP = 0
        ReDim DLLevel(1)
        PitcherTest = False
        SkippedOver = False

        ' A CBS of 99 leaves both lineups and benches untouched.
        If CBS = 99 Then Exit Sub

        If UseDH = True Then
            PosCount = 10
        Else
            PosCount = 9
        End If

        For M3 = 1 To 2

            m = 0
            ' Ends once no position is open or after 11 passes. m counts the passes and also
            ' limits the duplicate handling below to the first three.
            Do      ' Repeats in the event the first pass thru doesnt get 1 and only 1 of each position assigned
                m += 1S

                Array.Clear(DisplayFielders, 0, 12)
                M1 = 0 ' Starting value of unqualilfied player spot
                P = 0
                SP = 0
                PitcherTest = False

                If M3 = 1 Then         'Home Away Switch
                    sb = "V"
                    ' D, B and C share the team's arrays rather than copying them, so each write
                    ' to D changes VLineup or HLineup at once, and clearing B clears the team's
                    ' bench.
                    D = VLineup
                    B = VBench
                    C = VBullpen
                Else
                    sb = "H"
                    D = HLineup
                    B = HBench
                    C = HBullpen
                End If


                ' M1 is the first batting slot whose fielding value is 0, 11 or 12, meaning that
                ' player has no real position yet; 11 is what AutoBatterChange gives a pinch
                ' hitter. The scan reaches slot 10 even without the DH. M1 stays 0 when every slot
                ' has a position.
                For SwapBackPosition = 11 To 20        'SwapBackPosition is the lineup location (11-20) that indicates where we moved the DL buried player back to neutral position (from DLPOS). SwapBackPosition = 0 means no open back positions
                    If D(SwapBackPosition) = 0 Or D(SwapBackPosition) = 11 Or D(SwapBackPosition) = 12 Then
                        M1 = SwapBackPosition - 10
                        Exit For
                    End If
                Next

                ' Marks each fielding value held by slots 1 to PosCount, and keeps in SP a value
                ' seen twice. SP is a fielding value, not a player. It is reset at the start of
                ' each pass, so it only holds a value seen on this pass.
                ' Fielding values must lie from 0 to 12, the bounds of DisplayFielders.
                For SwapBackPosition = 11 To 10 + PosCount
                    If DisplayFielders(D(SwapBackPosition)) = True Then   ' D-LINEUP(X) is the players position, BDISPLAYFIELDERS tells if we have seen that player once before.
                        SP = D(SwapBackPosition)            ' SP is the ID of the duplicate fielder.
                    Else
                        DisplayFielders(D(SwapBackPosition)) = True
                    End If
                Next
                ' Stays True only when every position from 1 to PosCount is held, which is what
                ' ends the Do loop.
                SkippedOver = True

                For SwapBackPosition = 1 To PosCount
                    'Sets Pointer (SwapBackPosition) to last duplicate occurence of all previously seen players (i.e. unassigned position)
                    If DisplayFielders(SwapBackPosition) = False Then
                        ' P is a position with no player currently assigned
                        P = SwapBackPosition
                        SkippedOver = False
                        Exit For
                    End If
                Next

                If M1 > 0 And SkippedOver = False Then    ' M1 = (Lineup Index of Player we want to move) Unqualified Position (I.E. SWAP OUT) Buried at higher POS 
                    Pos = D(M1)
                    ' After CoachDChangePitcher the team arrays are read again, so the rest of
                    ' this pass acts on whatever arrays those fields hold after the call.
                    If P = 1 Then       'Pitcher change
                        CoachDChangePitcher(True, sb)
                        If M3 = 1 Then
                            D = VLineup
                            B = VBench
                            C = VBullpen
                        Else
                            D = HLineup
                            B = HBench
                            C = HBullpen
                        End If
                    ElseIf Pos = 0 Then                          '  Bring in a new player
                        j = FindTopDefender(B, P.ToString)
                        If j <> 0 Then
                            D(M1) = j
                            D(M1 + 10) = P
                            ChangeValue = -1
                        Else
                            j = FindTopDefender(B, "0")
                            If j <> 0 Then
                                D(M1) = j
                                D(M1 + 10) = P
                            End If
                        End If

                    ElseIf FindPos(Pos, P.ToString) > 0 Then    'Verify the unqualified player can play the position dedicated to him.
                        ' The player already qualifies for P, so only his fielding value changes.
                        D(M1 + 10) = P
                    Else                'Unqualified player missing positional qualifications
                        ' Example: slot 3 holds a player who can only play 6 and position 4 is
                        ' open. If slot 5 is at 6 and can play 4, slot 5 moves to 4 and slot 3
                        ' takes 6.
                        For j = 2 To 9
                            If FindPos(Pos, j.ToString) > 0 Then    'This is the posion we need to shift the unqualified player to (Why don't we just try to do this initially?)
                                tmp = j
                                For tmp2 = 11 To 20
                                    If D(tmp2) = tmp And tmp2 - 10 <> M1 Then
                                        If FindPos(D(tmp2 - 10), P.ToString) > 0 Then      'This is the lineup index.  If tmp2=14, verify that tmp2-10 (4) can play the needy position.
                                            PitcherTest = True
                                            D(tmp2) = P            ' Make the unqualified player able to play the position needed.
                                            D(M1 + 10) = tmp       ' Dope in the value into the fielding lineup
                                            Exit For
                                        End If
                                    End If
                                Next
                                If PitcherTest = True Then Exit For   ' Maybe insert where defender starts at, look for open positions, if unqualified, drop, if qualified, swap.
                            End If
                        Next
                        If PitcherTest = False Then                   ' Doesnt find it, you need anothe level of logic.
                            j = FindTopDefender(B, P.ToString)        ' Replace with best player in the books with the position (did not look at best UNSEEN player)
                            If j <> 0 Then
                                D(M1) = j
                                D(M1 + 10) = P
                                PitcherTest = True
                            End If
                        End If
                        ' When no swap and no bench player works, the same player stays and is put
                        ' at P anyway, so P counts as covered on the next pass.
                        If PitcherTest = False Then
                            D(M1) = Pos
                            D(M1 + 10) = P
                        End If
                    End If
                ElseIf M1 = 0 And SkippedOver = False Then   ' This code handles the positions that contain no player.
                    ChangeValue = 0
                    ' If slot 10 holds no one able to pitch, the first player in slots 1 to 9 who
                    ' can pitch is copied into slot 10, so he then appears in both slots.
                    If FindPos(D(10), "1") = 0 Then         'Ensures that you have a pitcher in the lineup before adjusting defense
                        For j = 1 To 9                      'Quik fix for disappearing pitcher
                            If FindPos(D(j), "1") > 0 Then  'Finds Pitcher and inserts him into the lineup if not there
                                D(10) = D(j)
                                Exit For
                            End If
                        Next
                    End If

                    If SP > 0 And m < 4 Then                'SP is the player (i.e. 5="Lofton") who has been added to the lineup more than one time
                        ' We want to find out what position Lofton is playing in first, then we ask if P is missing, can he fill that
                        ' and therefore leaving the first spot, expand it to other positions as required.
                        X = -1
                        ' Collects up to two slots from 1 to 9 that play the duplicated value;
                        ' slot 10 is not searched. If fewer than two match, the unmatched entries
                        ' of DLLevel stay 0.
                        Array.Clear(DLLevel, 0, 2)
                        For j = 1 To 9
                            If D(10 + j) = SP Then        'j tells position number
                                X = X + 1S
                                DLLevel(X) = j
                            End If
                            If X >= 1 Then Exit For     ' Only looking for maximum of 2 SP's.  How many skipped over?
                        Next

                        ' The first of the two who can play P moves there and the other keeps the
                        ' shared value. If neither can, the first moves to P regardless.
                        If FindPos(D(DLLevel(0)), CStr(P)) > 0 Then
                            D(10 + DLLevel(0)) = P
                            ChangeValue = -1
                        ElseIf FindPos(D(DLLevel(1)), CStr(P)) > 0 Then
                            D(10 + DLLevel(1)) = P
                            ChangeValue = -1
                        Else                    'Neither guy can play the position
                            D(10 + DLLevel(0)) = P
                            ChangeValue = -1   'Try to find another player somewhere
                        End If

                    Else                        'Most Common Point in the Loop
                        j = FindTopDefender(B, P.ToString)
                        If j <> 0 And M1 > 0 Then
                            D(M1) = j
                            D(M1 + 10) = P
                            ChangeValue = -1
                        End If
                    End If

                    If ChangeValue = 0 Then     ' Didnt find any open defender

                        ' B is the team's bench itself, so it must have indexes up to 100 here.
                        ' The loop does not stop at a match, so each bench player with a position
                        ' repeats the moves and the last one decides ChangeValue.
                        For j = 1 To 100
                            tmp = B(j)

                            If tmp > 0 Then
                                For tmp2 = 2 To 9    'Find the 1st postion that the bench player can handle
                                    If FindPos(tmp, tmp2.ToString) > 0 Then
                                        ChangeValue = tmp2
                                        Exit For
                                    End If
                                Next
                                For tmp2 = 1 To 9      'Find the (1) player that benchGuy will replace (Possibly make 1=pitcher; a good door to open?)
                                    If FindPos(D(tmp2), P.ToString) > 0 Then
                                        D(tmp2 + 10) = P
                                        If M1 > 0 Then D(M1 + 10) = ChangeValue 'benchguys new position
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                    End If
                End If
            Loop Until SkippedOver Or m > 10

            If M3 = 1 Then
                ' Any player in lineup slots 1 to 10 is removed from bench entries 1 to 20, so no
                ' one is both in the lineup and on the bench. This reuses m; the pass counter is
                ' set again for the next team.
                For j = 1 To 20                    'Move through the entire bench
                    For m = 1 To 10              'Move through the lineup (1-10)
                        If B(j) = D(m) Then        'B: bench roster, D: dh or pitcher included roster, SB:Lineup Ordered
                            B(j) = 0
                        End If
                    Next
                Next
                For j = 1 To 20
                    VBench(j) = B(j)
                Next
            Else
                For j = 1 To 20
                    For m = 1 To 10
                        If B(j) = D(m) Then
                            B(j) = 0
                        End If
                    Next
                Next
                For j = 1 To 20
                    HBench(j) = B(j)
                Next
            End If

            ShowTeam(sb)
        Next

        m = m
    End Sub

    Private Sub AutoPitcherChange(ByVal VH As String, ByVal x As Short)

        'Pitcher x was first added as a pinch fielder but he will stay in the game.  Assuming
        'he was added into the lineup in the 9th spot, move him to the 10th spot and anyone
        'hitting above him one position higher.  This entire sub MUST remain after the numbers
        'are reshuffled so that BatterV/BatterH is pointing to the youngest number batter
        'Every player higher in the order will move up a spot since we are entering the game earlier

        If x <= 0 Then Exit Sub   ' ANOTHER CHECK

        Dim L, m As Short       ' Loop Cnt2r
        Dim NewPitcher, OldPitcher As Short
        Dim p As Short = 10  'Position in the lineup of the PITCHER
        Dim N As Short

        If VH = "V" Then
            N = 1
            VPitches(0) = 0      'Blank out old data
            VPitches(1) = 0      'Blank out old data
            VPitches(2) = 0      'Blank out old data
            VPitches(3) = 0      'Blank out old data
            ' PitchesThisPA is shared by both teams and is cleared whichever side changes
            ' pitchers.
            Array.Clear(PitchesThisPA, 0, 4)
            OldPitcher = VLineup(p)    'OldPitcher is the Lineup Trying to be replaced as long as p <> "0"
            FatigueV = 0

        Else
            N = 2
            HPitches(0) = 0      'Blank out old data
            HPitches(1) = 0      'Blank out old data
            HPitches(2) = 0      'Blank out old data
            HPitches(3) = 0      'Blank out old data
            Array.Clear(PitchesThisPA, 0, 4)
            OldPitcher = HLineup(p)    'OldPitcher is the Lineup Trying to be replaced as long as p <> "0"
            FatigueH = 0
        End If

        ShowPitchCount(VH)  ' Reset the Pitch Count Display
        NewPitcher = x     'The new pitcher to be inserted
        ' And binds tighter than Or, so this reads as (V changes while H bats) or (H changes while
        ' V bats). Pitcher only follows the change when the changing team is in the field.
        If VH = "V" And Possession = lblScoreBoardH.Text.Trim Or VH = "H" And Possession = lblScoreBoardV.Text.Trim Then Pitcher = NewPitcher
        ' Reads the arm of Pitcher, not of NewPitcher, so a change by the batting team only
        ' rereads the arm of the pitcher already facing it. PLAYER[n] is the 1-based XPath
        ' position; a missing player or throws attribute gives Nothing and this line throws.
        Throwing = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Pitcher & "]").Attributes("throws").InnerText.Trim

        ' Every slot from 1 to 10 holding the old or the new pitcher gets the new pitcher with
        ' fielding value 1, so a pitcher who also bats in slots 1 to 9 is replaced there too. Slot
        ' 10 and its fielding value at index 20 are set on every pass.
        For L = 1 To 10
            If VH = "V" Then
                VLineup(10) = NewPitcher
                VLineup(20) = 1
                If VLineup(L) = OldPitcher Or VLineup(L) = NewPitcher Then   'FOUND a player who is taking the place of the DH Position (spec. when added after DH Construct removed)
                    VCloserQualify = CloserQualify("V")
                    VLineup(L) = NewPitcher
                    VLineup(L + 10) = 1
                    LabelizePlayer(NewPitcher, "V", L)
                    DropDownPositions(NewPitcher, "V", L, 1)
                End If
            Else
                HLineup(10) = NewPitcher
                HLineup(20) = 1
                If HLineup(L) = OldPitcher Or HLineup(L) = NewPitcher Then   'FOUND a player who is taking the place of the DH Position (spec. when added after DH Construct removed)
                    HCloserQualify = CloserQualify("H")
                    HLineup(L) = NewPitcher
                    HLineup(L + 10) = 1
                    LabelizePlayer(NewPitcher, "H", L)
                    DropDownPositions(NewPitcher, "H", L, 1)
                End If
            End If
        Next

        If CBS <> 0 Then
            For m = 1 To Dressed
                ' Only the old pitcher's first roster entry is zeroed, and only when CBS is not 0.
                ' CtrChPitcher resets only when he is found.
                If Rosters(N, m) = OldPitcher Then
                    Rosters(N, m) = 0
                    CtrChPitcher = 0
                    Exit For
                End If
            Next
        End If

        WarmupPenalty(N) = 0  '0 means the Pitcher did not enter the game mid batter
        PopulateBench(N)      'Populate with the new guys in the lineup
    End Sub

    Private Sub ShowPitchCount(ByVal VH As String)

        If VH = "V" Then
            lblVBalls.Text = "B: " & VPitches(1).ToString
            lblVStrikes.Text = "S: " & VPitches(2).ToString
            ' The total is balls plus strikes, so 12 balls and 20 strikes show T: 32. Index 3 goes
            ' to the batters-faced label.
            lblVTotalPitches.Text = "T: " & (VPitches(1) + VPitches(2)).ToString
            lblVBattersFaced.Text = VPitches(3).ToString
        Else
            lblHBalls.Text = "B: " & HPitches(1).ToString
            lblHStrikes.Text = "S: " & HPitches(2).ToString
            lblHTotalPitches.Text = "T: " & (HPitches(1) + HPitches(2)).ToString
            lblHBattersFaced.Text = HPitches(3).ToString
        End If

        ' The team at bat shows P: - and the fielding team shows PitchesThisPA(3). If Possession
        ' matches neither name, both labels keep their text.
        If Possession = lblScoreBoardV.Text.Trim Then
            lblPitchesPAV.Text = "P: -"
            lblPitchesPAH.Text = "P: " & PitchesThisPA(3).ToString
        End If
        If Possession = lblScoreBoardH.Text.Trim Then
            lblPitchesPAH.Text = "P: -"
            lblPitchesPAV.Text = "P: " & PitchesThisPA(3).ToString
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        Dim j, W As Short

        tmrCtr += 1S

        ' Acts on the fourth tick, so the start waits four timer intervals. The timer is then
        ' disabled, so this runs once until it is enabled again.
        If tmrCtr >= 4S Then
            tmrCtr = 0

            Timer2.Enabled = False

            VLineup = VLineup       ' Get rid of yellow wavy notation.  Leave in and screw yourself up
            ' PlayerList must have an index up to PlayerLast.
            For j = 1 To PlayerLast
                PlayerList(j) = ExtractRetro(j)
            Next

            If BC = "" Then             ' Resume a saved game
                'Do nothing
            ElseIf BC = "RESUME" Then           ' Resume a Begin New Game
                ResumeGame()
            End If

            ' An empty slot from 1 to 10 in either lineup sets CBS to 11.
            For W = 1 To 10           'This is to force you to QUICK CHANGE if either lineup is not filled
                If VLineup(W) = 0 Or HLineup(W) = 0 Then
                    CBS = 11
                    Exit For
                End If
            Next

            If shutdown = True Then
                Me.Close()
            Else
                ControlTransparency(True)
            End If

        End If
    End Sub

    Private Sub ControlTransparency(ByVal NewGame As Boolean)
        'True:  Starts a Game or Autoplays from a saved file
        'False:  Continues a game in the middle of something

        ' StartUp Background is over 1,1  We need to put the players on the screen once afterwards and then blank it out once a real background appears
        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then

            ' Graphics are laid out outside AutoPlay and RunSched, or inside them only when
            ' UseAutoPlayGraphics is 1; And binds tighter than Or in the test above.
            MakeTransparentLabel(lblAdjustments, 0, 0, True)

            'Define the Docking Locations of the players when they enter the screen
            MakeTransparentPicture(picFielder1, 250, 50, True, True)
            MakeTransparentPicture(picFielder2, 250, 50, True, True)
            MakeTransparentPicture(picFielder3, 250, 50, True, True)
            MakeTransparentPicture(picFielder4, 250, 100, True, True)
            MakeTransparentPicture(picFielder5, 350, 150, True, True)
            MakeTransparentPicture(picFielder6, 350, 50, True, True)
            MakeTransparentPicture(picFielder7, 400, 100, True, True)
            MakeTransparentPicture(picFielder8, 400, 150, True, True)
            MakeTransparentPicture(picFielder9, 450, 50, True, True)
            ' Throws if the file is missing under the startup folder.
            picFielderOverlay.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\Pics\Uniforms\playerOverlay3.png".Replace("\", IO.Path.DirectorySeparatorChar))

            MakeTransparentPicture(picBall, Me.picStadium.Width \ 2, Me.picStadium.Height * 0.8, True, True)  ' did pic1 to show that it wasn't saved medium center

            MakeTransparentPanel(Me.pnlRunner1, picStadium.Width * 0.67, (picStadium.Height - pnlRunner1.Height * 2), True)
            ' Second base is centred at 65% of the field height. With a 600x400 field and a 100x40
            ' panel this gives x = 300 - 50 = 250 and y = 260 - 40 = 220.
            MakeTransparentPanel(Me.pnlRunner2, (picStadium.Width * 0.5 - pnlRunner2.Width \ 2), (picStadium.Height * 0.65 - pnlRunner2.Height), True)
            MakeTransparentPanel(Me.pnlRunner3, picStadium.Width * 0.33 - pnlRunner3.Width, (picStadium.Height - pnlRunner3.Height * 2), True)
            MakeTransparentPanel(Me.pnlBatterL, picStadium.Width \ 2 + lblBatterL.Width * 0.1, picStadium.Height - pnlBatterL.Height, True)
            MakeTransparentPanel(Me.pnlBatterR, picStadium.Width \ 2 - lblBatterR.Width * 1.1, picStadium.Height - pnlBatterR.Height, True)
            MakeTransparentPanel(Me.pnlPitcher, picStadium.Width - pnlPitcher.Width, picStadium.Height - pnlPitcher.Height, True)
            MakeTransparentPanel(Me.pnlFielder, picStadium.Width - pnlFielder.Width, picStadium.Height * 0.82, True)

        End If

        If BC = "" Then
            ' BeginGameSettings runs only for a new game with no special event set.
            If NewGame Then BeginGameSettings()
        Else
            pnlFielder.Visible = False          'IE 2.0 Shows outline in upper left hand corner unless one exists, (= PlaceHolder if necessary)
            DisplayRunners()
        End If

        ' This is the last BS that sets the opacity (makes them transparent)
        ShowTeam("V")
        ShowTeam("H")

        ' StartUp Background is over 1,1  We need to put the players on the screen once afterwards and then blank it out once a real background appears

        If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
            If Possession = lblScoreBoardV.Text.Trim Then   'lblScoreBoardV is the static name of the team not bolded or moved.  lblScoreBoardV.width never enlarges for bolding.  
                ' The batting team's current batter gets GreenYellow and the fielding team's gets
                ' MistyRose.
                HighlightBatter("V", BatterV, Color.GreenYellow)
                HighlightBatter("H", BatterH, Color.MistyRose)
            Else
                HighlightBatter("V", BatterV, Color.MistyRose)
                HighlightBatter("H", BatterH, Color.GreenYellow)
            End If
        End If

        If ProgramType <> "RunSched" Then ShowFieldSimple()

    End Sub

    Private Sub btnPos1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPos1.MouseDown, btnPos2.MouseDown, btnPos3.MouseDown, btnPos4.MouseDown, btnPos5.MouseDown, btnPos9.MouseDown, btnPos6.MouseDown, btnPos8.MouseDown, btnPos7.MouseDown
        'This procedure is used to update the fielders as you prepare the D-Lineup after the 1st guy bats.
        ' You are bringing in new guys and trying to position them on the field.
        ' If you were going to play (X) more than 1 position and had qualifications for doing so, you could go back and forth and the lineup would keep correcting itself 
        ' Ex: Cleanup is playing P, Leftfileder doubles as the Cleanup player, so the LF assumes the cleanup hitter role and he moves up a closer than he should be, 
        '     but if you move him back from the centerfielder position, he resumes Leftfielder and hits Cleanup again.  
        Dim fielder As Short
        Dim X, j As Short

        'Set the Fielder
        If Possession = lblScoreBoardV.Text Then
            ' Tag is read late-bound and must be a slot number. fielder is the fielding value of
            ' that slot for the team in the field, and FielderLane and FielderDepth are indexed by
            ' that value.
            fielder = HLineup(sender.tag + 10)
        Else
            fielder = VLineup(sender.tag + 10)
        End If

        'Move the fielder left or right, pitcher is always out of place, so he serves as an alarm when autosorting flaws in the field
        If e.X <= sender.Width * 0.33 Then
            ' The left or right third of the button moves the lane, kept within 1 to 15. Otherwise
            ' the top or bottom third changes depth, and the centre resets the fielder.
            FielderLane(fielder) -= 1S
            If FielderLane(fielder) < 1S Then FielderLane(fielder) = 1S

        ElseIf e.X >= sender.Width * 0.67 Then
            FielderLane(fielder) += 1S
            If FielderLane(fielder) > 15S Then FielderLane(fielder) = 15S

            'Add the Fielder Shallow or Deep, pitcher is NOT an alarm so it lets the Defensive Realignment program to correct any mistakes in postion.  Sometimes
            ' you can position a closer guy to a Left or Rightfielder spot as opposed to me assuming you fixing a missed need to plug someone in.
        ElseIf e.Y <= sender.Height * 0.33 Then
            ' The first block runs only for outfielders and the second for every fielder, so an
            ' outfielder's depth can change twice and the clamps decide the result. Outfielders
            ' (7 and up) step 6, 7, 10. An infielder (6 and under, the pitcher included) steps
            ' 1, 2, 5, 6.
            If fielder >= 7S And (FielderDepth(fielder) = 7S Or FielderDepth(fielder) = 8S Or FielderDepth(fielder) = 9S) Then
                FielderDepth(fielder) = 10S
            ElseIf fielder >= 7S Then
                FielderDepth(fielder) += 1S
            End If

            If fielder <= 6S And (FielderDepth(fielder) = 2S Or FielderDepth(fielder) = 3S Or FielderDepth(fielder) = 4S) Then
                FielderDepth(fielder) = 5S
            Else
                FielderDepth(fielder) += 1S
            End If

            If fielder >= 7S And FielderDepth(fielder) > 10S Then FielderDepth(fielder) = 10S
            If fielder >= 7S And (FielderDepth(fielder) = 7S Or FielderDepth(fielder) = 8S Or FielderDepth(fielder) = 9S) Then FielderDepth(fielder) = 7S
            If fielder <= 6S And FielderDepth(fielder) > 6S Then FielderDepth(fielder) = 6S
            If fielder <= 6S And (FielderDepth(fielder) = 2S Or FielderDepth(fielder) = 3S Or FielderDepth(fielder) = 4S) Then FielderDepth(fielder) = 2S

        ElseIf e.Y >= sender.Height * 0.67 Then

            ' Outfielders step down 10, 7, 6. An infielder steps down 6, 5, 2, 1.
            If fielder >= 7S And (FielderDepth(fielder) = 7S Or FielderDepth(fielder) = 8S Or FielderDepth(fielder) = 9S) Then
                FielderDepth(fielder) = 6S
            ElseIf fielder >= 7S Then
                FielderDepth(fielder) -= 1S
            End If

            If fielder <= 6S And (FielderDepth(fielder) = 2S Or FielderDepth(fielder) = 3S Or FielderDepth(fielder) = 4S) Then
                FielderDepth(fielder) = 1S
            Else
                FielderDepth(fielder) -= 1S
            End If

            If fielder >= 7S And FielderDepth(fielder) < 6S Then FielderDepth(fielder) = 6S
            If fielder >= 7S And (FielderDepth(fielder) = 7S Or FielderDepth(fielder) = 8S Or FielderDepth(fielder) = 9S) Then FielderDepth(fielder) = 7S
            If fielder <= 6S And FielderDepth(fielder) < 1S Then FielderDepth(fielder) = 1S
            If fielder <= 6S And (FielderDepth(fielder) = 2S Or FielderDepth(fielder) = 3S Or FielderDepth(fielder) = 4S) Then FielderDepth(fielder) = 2S

        Else
            ResetFielders(fielder, 0)
        End If

        CheckFielders()
        DisplayRunners()

        If Possession = lblScoreBoardV.Text Then
            UpdateFielders(fielder, HLineup)
        Else
            UpdateFielders(fielder, VLineup)
        End If
    End Sub
End Class
