' Handles the steal-strategy choice and resolves a runner sent on a throw. The double-click
' handler stores the chosen steal option in OPlay2, sets the CBS code from it, and refreshes the
' command buttons unless ProgramType is AutoPlay or RunSched. SendRunners reads the shared base
' arrays, the defensive choice DPlay2 and the offensive choice OPlay3. It rolls a 1 to 20 die
' against run and arm ratings and rewrites Runners, PitcherRunners and ErrorRunners in step,
' recording each base move or out in the vector M. It then passes M to MoveShadowRunners, adds the
' runs to Score, calls AdvanceBatter(True) and sets CBS back to 1.
Option Explicit On

Imports System.Timers

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the items "Steal" and "Abort" change CBS, so double-clicking any other item stores it
    ''' in OPlay2 but leaves CBS at its previous value.
    ''' </summary>
    Private Sub lstOStrategySteal_DoubleClick( _
  ByVal sender As System.Object, _
  ByVal e As System.EventArgs) Handles _
  lstOStrategySteal.DoubleClick

        '
        ' Set the steal strategy to the currently selected item in the list box.
        '
        OPlay2 = lstOStrategySteal.SelectedItem

        Select Case OPlay2
            Case "Steal"
                CBS = 14
            Case "Abort"
                lblOffDef.Text = "Steal attempt aborted"
                CBS = 4
                ' An abort with three strikes sets CBS to 1 instead of 4.
                If Strikes = 3 Then
                    CBS = 1
                End If

        End Select

        ' AutoPlay and RunSched runs skip the button refresh, the same test SendRunners uses when
        ' it finishes.
        If ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
            CommandButtonsHelper()
        End If

    End Sub

    ''' <summary>
    ''' Resolves the runner named by SendRunner against the throw chosen in DPlay2, either "Throw
    ''' Through" or "Cut Throw", and moves the other runners according to OPlay3. Any other DPlay2
    ''' value changes no base, yet the method still scores zero runs, advances the batter and resets
    ''' CBS.
    ''' </summary>
    Public Sub SendRunners()

        Dim RunRoll As Short
        Dim FResult As Boolean = False
        Dim RunsScored As Short
        Dim UBaseRunners As Short
        Dim ArmRating As Short
        Dim RunRating As Short
        Dim FieldCol As Short

        ' Int(Rnd(1) * 20 + 1) yields a whole number from 1 to 20. It is drawn before the
        ' SendRunner check, so an early exit still uses up one random value.
        RunRoll = Int(Rnd(1) * 20 + 1)
        ' M has indices 0 to 3. Only 1 to 3 are written below: 1 means a runner moves to that
        ' base, -1 means an out there, and 0 means no move. Index 0 stays 0.
        Dim M(3) As Short

        '*  M() positive = a runner moves to a base, negative for an out

        If SendRunner = 0 Then
            ' With no runner sent, nothing is reset and no play is recorded.
            Exit Sub
        End If

        ' BeginRunners keeps the bases as they were before this play. The scorer slots and columns
        ' 1 to 15 of Fielding rows 0 to 3 are cleared, so they hold only this play's results.
        ' Column 0 and column 50 are not cleared here.
        For UBaseRunners = 0 To 3
            BeginRunners(UBaseRunners) = Runners(UBaseRunners)
            PitcherScorers(UBaseRunners) = 0
            Scorers(UBaseRunners) = 0
            ErrorScorers(UBaseRunners) = 0
            For FieldCol = 1 To 15
                Fielding(UBaseRunners, FieldCol) = 0
            Next
        Next

        ' Searches lineup slots 11 to 19 for Thrower. It uses the home lineup when Possession
        ' matches the visitor scoreboard label, otherwise the visitor lineup. If no slot matches,
        ' ArmRating stays 0.
        For UBaseRunners = 1 To 9
            If Possession.Trim = lblScoreBoardV.Text.Trim Then
                If HLineup(UBaseRunners + 10) = Thrower Then
                    ' The lineup value is used as a one-based XPath position among the PLAYER
                    ' nodes, and Val turns the trimmed "arm" text into a number.
                    ArmRating = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & HLineup(UBaseRunners + 10) & "]").Attributes("arm").InnerText.Trim)
                    Exit For
                End If
            Else
                If VLineup(UBaseRunners + 10) = Thrower Then
                    ArmRating = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & VLineup(UBaseRunners + 10) & "]").Attributes("arm").InnerText.Trim)
                    Exit For
                End If
            End If
        Next

        Select Case DPlay2

            Case "Throw Through"

                ' The run rating comes from the sent runner's HIT node.
                RunRating = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & SendRunner & "]/HIT").Attributes("run").InnerText.Trim)

                ' The runner is safe when the roll is at most run plus arm plus RunnerBonus. For
                ' example, run 8, arm 3 and bonus 1 give 12, so rolls 1 to 12 are safe, a 12 in 20
                ' chance. A total of 20 or more is always safe, and 0 or less never is.
                If RunRoll <= RunRating + ArmRating + RunnerBonus Then
                    FResult = True
                End If

                ' And binds tighter than Or, so the message shows in interactive play, or in
                ' AutoPlay or RunSched only when UseAutoPlayGraphics is 1.
                If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                    If FResult = True Then
                        lblScoring.Text += "..." & ExtractLastName(SendRunner) & " is Safe!"
                    Else
                        lblScoring.Text += "..." & ExtractLastName(SendRunner) & " is Out!"
                    End If
                End If

                ' The bases are checked from third down to the batter slot Runners(0). Only the
                ' first slot that matches SendRunner is handled.
                If Runners(3) = SendRunner Then
                    If FResult = True Then
                        PBPScoring += ControlChars.NewLine & ExtractLastName(Runners(3)) & " scores"
                        RunsScored += 1
                        ' Runners(3) is not cleared after the runner scores, because every OPlay3
                        ' case below rewrites it.
                        Scorers(3) = Runners(3)
                        PitcherScorers(3) = PitcherRunners(3)
                        ErrorScorers(3) = ErrorRunners(3)
                        M(1) = 1
                        M(2) = 1
                        M(3) = 1
                    Else
                        Outs = Outs + 1
                        ShadowOuts = ShadowOuts + 1
                        M(1) = 1
                        M(2) = 1
                        M(3) = -1
                        ' The Fielding row index is the new out count. Column 0 holds an out code
                        ' and column 1 holds the Thrower.
                        Fielding(Outs, 0) = 2
                        Fielding(Outs, 1) = Thrower
                    End If

                    ' "Send Batter" moves second to third and first to second, then empties first.
                    ' Otherwise the runner on second moves to third, unless that runner is Hitter,
                    ' in which case third is simply emptied.
                    Select Case OPlay3
                        Case "Send Batter"
                            Runners(3) = Runners(2)
                            PitcherRunners(3) = PitcherRunners(2)
                            ErrorRunners(3) = ErrorRunners(2)
                            Runners(2) = Runners(1)
                            PitcherRunners(2) = PitcherRunners(1)
                            ErrorRunners(2) = ErrorRunners(1)
                            Runners(1) = 0
                            PitcherRunners(1) = 0
                            ErrorRunners(1) = 0
                            M(1) = 1
                            M(2) = 1
                            M(3) = 1
                        Case Else
                            If Runners(2) = Hitter Then
                                Runners(3) = 0
                                PitcherRunners(3) = 0
                                ErrorRunners(3) = 0
                                M(1) = 0
                                M(2) = 0
                                M(3) = 1
                            Else
                                Runners(3) = Runners(2)
                                PitcherRunners(3) = PitcherRunners(2)
                                ErrorRunners(3) = ErrorRunners(2)
                                Runners(2) = 0
                                PitcherRunners(2) = 0
                                ErrorRunners(2) = 0
                                M(1) = 0
                                M(2) = 1
                                M(3) = 1
                            End If
                    End Select

                ElseIf Runners(2) = SendRunner Then

                    ' When safe, the runner moves from second to third before OPlay3 decides what
                    ' happens behind him.
                    If FResult = True Then
                        Runners(3) = Runners(2)
                        PitcherRunners(3) = PitcherRunners(2)
                        ErrorRunners(3) = ErrorRunners(2)
                        Select Case OPlay3
                            Case "Send Batter"
                                Runners(2) = Runners(1)
                                PitcherRunners(2) = PitcherRunners(1)
                                ErrorRunners(2) = ErrorRunners(1)
                                Runners(1) = 0
                                PitcherRunners(1) = 0
                                ErrorRunners(1) = 0
                                M(1) = 1
                                M(2) = 1
                                M(3) = 1
                            Case Else
                                Runners(2) = 0
                                PitcherRunners(2) = 0
                                ErrorRunners(2) = 0
                                M(1) = 0
                                M(2) = 1
                                M(3) = 1
                        End Select
                    Else
                        ' When out, third is emptied and M(2) is set to -1 to mark the out at
                        ' second. The runner from first moves up only under "Send Batter".
                        Runners(3) = 0
                        PitcherRunners(3) = 0
                        ErrorRunners(3) = 0
                        Select Case OPlay3
                            Case "Send Batter"
                                Runners(2) = Runners(1)
                                Runners(1) = 0
                                PitcherRunners(2) = PitcherRunners(1)
                                PitcherRunners(1) = 0
                                ErrorRunners(2) = ErrorRunners(1)
                                ErrorRunners(1) = 0
                                M(1) = 1
                                M(2) = -1
                                M(3) = 1
                            Case Else
                                Runners(2) = 0
                                PitcherRunners(2) = 0
                                ErrorRunners(2) = 0
                                M(1) = 0
                                M(2) = -1
                                M(3) = 1
                        End Select
                        Outs = Outs + 1
                        ShadowOuts = ShadowOuts + 1
                        Fielding(Outs, 0) = 5
                        Fielding(Outs, 1) = Thrower
                    End If

                ElseIf Runners(1) = SendRunner Then

                    ' When safe, the runner moves from first to second and third is emptied.
                    If FResult = True Then
                        Runners(3) = 0
                        PitcherRunners(3) = 0
                        ErrorRunners(3) = 0
                        Runners(2) = Runners(1)
                        Runners(1) = 0
                        PitcherRunners(2) = PitcherRunners(1)
                        PitcherRunners(1) = 0
                        ErrorRunners(2) = ErrorRunners(1)
                        ErrorRunners(1) = 0
                        M(1) = 1
                        M(2) = 1
                        M(3) = 1
                    Else
                        ' When out, all three bases are cleared and M(1) is set to -1.
                        Runners(3) = 0
                        Runners(2) = 0
                        Runners(1) = 0
                        PitcherRunners(3) = 0
                        PitcherRunners(2) = 0
                        PitcherRunners(1) = 0
                        ErrorRunners(3) = 0
                        ErrorRunners(2) = 0
                        ErrorRunners(1) = 0
                        Outs = Outs + 1
                        ShadowOuts = ShadowOuts + 1
                        M(1) = -1
                        M(2) = 1
                        M(3) = 1
                        ' The out code is 6 when Thrower is 9 and 4 for any other thrower.
                        If Thrower = 9 Then
                            Fielding(Outs, 0) = 6
                        Else
                            Fielding(Outs, 0) = 4
                        End If
                        Fielding(Outs, 1) = Thrower
                    End If

                ElseIf Runners(0) = SendRunner Then

                    ' The batter-slot runner reaches first. M stays all zero in this branch,
                    ' whether the runner is safe or out.
                    If FResult = True Then
                        Runners(3) = 0
                        Runners(2) = 0
                        Runners(1) = Runners(0)
                        PitcherRunners(3) = 0
                        PitcherRunners(2) = 0
                        PitcherRunners(1) = PitcherRunners(0)
                        ErrorRunners(3) = 0
                        ErrorRunners(2) = 0
                        ErrorRunners(1) = ErrorRunners(0)
                        M(1) = 0
                        M(2) = 0
                        M(3) = 0
                    Else
                        Runners(3) = 0
                        Runners(2) = 0
                        Runners(1) = 0
                        PitcherRunners(3) = 0
                        PitcherRunners(2) = 0
                        PitcherRunners(1) = 0
                        ErrorRunners(3) = 0
                        ErrorRunners(2) = 0
                        ErrorRunners(1) = 0
                        Outs = Outs + 1
                        ShadowOuts = ShadowOuts + 1
                        Fielding(Outs, 0) = 3
                        Fielding(Outs, 1) = Thrower
                        M(1) = 0
                        M(2) = 0
                        M(3) = 0
                    End If

                End If
            ' "Cut Throw" lets the sent runner advance without a throw at him. The roll, if any,
            ' applies to Hitter instead.
            Case "Cut Throw"

                ' "Hold Batter" uses no roll, shows no message and records no out. Only the sent
                ' runner and, when possible, the base behind him move up.
                If OPlay3 = "Hold Batter" Then

                    If Runners(3) = SendRunner Then
                        PBPScoring += ControlChars.NewLine & ExtractLastName(Runners(3)) & " scores!"
                        RunsScored += 1
                        Scorers(3) = Runners(3)
                        PitcherScorers(3) = PitcherRunners(3)
                        ErrorScorers(3) = ErrorRunners(3)
                        Runners(3) = 0
                        PitcherRunners(3) = 0
                        ErrorRunners(3) = 0
                        M(1) = 0
                        M(2) = 0
                        M(3) = 1
                        ' Runners(2) may be 0. The shift then moves an empty slot to third, while
                        ' M(2) still reads 1.
                        If Runners(2) <> Hitter Then
                            Runners(3) = Runners(2)
                            PitcherRunners(3) = PitcherRunners(2)
                            ErrorRunners(3) = ErrorRunners(2)
                            Runners(2) = 0
                            PitcherRunners(2) = 0
                            ErrorRunners(2) = 0
                            M(1) = 0
                            M(2) = 1
                            M(3) = 1
                        End If
                    ElseIf Runners(2) = SendRunner Then
                        Runners(3) = Runners(2)
                        Runners(2) = 0
                        PitcherRunners(3) = PitcherRunners(2)
                        PitcherRunners(2) = 0
                        ErrorRunners(3) = ErrorRunners(2)
                        ErrorRunners(2) = 0
                        M(1) = 0
                        M(2) = 0
                        M(3) = 1
                        ' The runner on first moves to second only when that runner is not Hitter.
                        ' Otherwise first and second stay as they were.
                        If Runners(1) <> Hitter Then
                            Runners(2) = Runners(1)
                            PitcherRunners(2) = PitcherRunners(1)
                            ErrorRunners(2) = ErrorRunners(1)
                            Runners(1) = 0
                            PitcherRunners(1) = 0
                            ErrorRunners(1) = 0
                            M(1) = 1
                            M(2) = 1
                            M(3) = 1
                        End If
                    End If

                Else

                    ' Without "Hold Batter", the roll uses Hitter's run rating, not the sent
                    ' runner's, and the message names Hitter.
                    RunRating = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Hitter & "]/HIT").Attributes("run").InnerText.Trim)

                    If RunRoll <= RunRating + ArmRating + RunnerBonus Then
                        FResult = True
                    End If

                    If UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched") Or ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
                        If FResult = True Then
                            lblScoring.Text += "..." & ExtractLastName(Hitter) & " is Safe!"
                        Else
                            lblScoring.Text += "..." & ExtractLastName(Hitter) & " is Out!"
                        End If
                    End If

                    ' The runner on third scores whether or not Hitter is thrown out.
                    If Runners(3) = SendRunner Then
                        PBPScoring += ControlChars.NewLine & ExtractLastName(Runners(3)) & " scores!"
                        RunsScored += 1
                        Scorers(3) = Runners(3)
                        PitcherScorers(3) = PitcherRunners(3)
                        ErrorScorers(3) = ErrorRunners(3)

                        ' A failed roll counts one out. Bases and Fielding change only when Hitter
                        ' is found on second or first.
                        If FResult = False Then
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            ' Runners(2) is cleared before the shift below, so third ends up
                            ' empty. Fielding records a three-column out: code 5, then Thrower,
                            ' then 6.
                            If Runners(2) = Hitter Then
                                Runners(2) = 0
                                Fielding(Outs, 0) = 5
                                Fielding(Outs, 1) = Thrower
                                Fielding(Outs, 2) = 6
                                M(1) = 0
                                M(2) = -1
                                M(3) = 1
                            ElseIf Runners(1) = Hitter Then
                                Runners(1) = 0
                                M(1) = -1
                                M(2) = 1
                                M(3) = 1
                                ' A Thrower other than 7, 8 or 9 counts the out but leaves that
                                ' Fielding row unwritten.
                                If Thrower = 7 Or Thrower = 8 Then
                                    Fielding(Outs, 0) = 4
                                    Fielding(Outs, 1) = Thrower
                                    Fielding(Outs, 2) = 5
                                ElseIf Thrower = 9 Then
                                    Fielding(Outs, 0) = 6
                                    Fielding(Outs, 1) = Thrower
                                    Fielding(Outs, 2) = 3
                                End If
                            End If
                        End If

                        ' The shift runs after the outcome is decided, so a base cleared for
                        ' Hitter's out moves up as an empty slot.
                        Runners(3) = Runners(2)
                        PitcherRunners(3) = PitcherRunners(2)
                        ErrorRunners(3) = ErrorRunners(2)
                        Runners(2) = Runners(1)
                        PitcherRunners(2) = PitcherRunners(1)
                        ErrorRunners(2) = ErrorRunners(1)
                        Runners(1) = 0
                        PitcherRunners(1) = 0
                        ErrorRunners(1) = 0
                        ' Entries already set to -1 are kept, and the others become 0, 1, 1. For
                        ' example, Hitter out at first gives -1, 1, 1, while Hitter safe gives 0,
                        ' 1, 1.
                        If M(1) <> -1 Then
                            M(1) = 0
                        End If
                        If M(2) <> -1 Then
                            M(2) = 1
                        End If
                        If M(3) <> -1 Then
                            M(3) = 1
                        End If

                    ElseIf Runners(2) = SendRunner Then

                        ' The sent runner is on second here. A failed roll always counts an out,
                        ' but the base is cleared and Fielding written only when Hitter is on
                        ' first.
                        If FResult = False Then
                            Outs = Outs + 1
                            ShadowOuts = ShadowOuts + 1
                            If Runners(1) = Hitter Then
                                Runners(1) = 0
                                If Thrower = 7 Or Thrower = 8 Then
                                    Fielding(Outs, 0) = 4
                                    Fielding(Outs, 1) = Thrower
                                    Fielding(Outs, 2) = 5
                                ElseIf Thrower = 9 Then
                                    Fielding(Outs, 0) = 6
                                    Fielding(Outs, 1) = Thrower
                                    Fielding(Outs, 2) = 3
                                End If
                                M(1) = -1
                                M(2) = 1
                                M(3) = 1
                            End If
                        End If

                        ' This is the same two-base shift as in the branch for third, without any
                        ' run scored.
                        Runners(3) = Runners(2)
                        PitcherRunners(3) = PitcherRunners(2)
                        ErrorRunners(3) = ErrorRunners(2)
                        Runners(2) = Runners(1)
                        PitcherRunners(2) = PitcherRunners(1)
                        ErrorRunners(2) = ErrorRunners(1)
                        Runners(1) = 0
                        PitcherRunners(1) = 0
                        ErrorRunners(1) = 0
                        If M(1) <> -1 Then
                            M(1) = 0
                        End If
                        If M(2) <> -1 Then
                            M(2) = 1
                        End If
                        If M(3) <> -1 Then
                            M(3) = 1
                        End If

                    End If

                End If

        End Select

        ' MoveShadowRunners receives the M vector built above.
        MoveShadowRunners("sendrunners", 0, False, False, 0, M, "")

        ' The same Possession test as in the thrower search picks the row: row 1 when Possession
        ' matches the visitor label, row 2 otherwise. At most one run is scored in any path.
        If Possession.Trim = lblScoreBoardV.Text.Trim Then
            Score(1, Inning) += RunsScored
        Else
            Score(2, Inning) += RunsScored
        End If

        ' The runs are stored in column 50 of the row for the current out count. That can be the
        ' same row just filled for an out.
        Fielding(Outs, 50) = RunsScored

        ' AdvanceBatter(True) runs only after the bases and score are updated.
        AdvanceBatter(True)

        ' CBS goes back to 1 after every resolved send, whatever happened.
        CBS = 1

        If ProgramType <> "AutoPlay" And ProgramType <> "RunSched" Then
            CommandButtonsHelper()
        End If

    End Sub

End Class
