' Resolves one pitch or batted-ball outcome, held in the form-level ResultNumber, into changes to
' the count, outs, base runners, fielding credits and the inning score. A short prelude adds the
' fielder into the result code, clears the per-play tracking arrays and rewrites some codes based
' on the count and outs. A single Select Case then fills local outcome codes (Result for the
' batter, Advs for the runners) and changes Outs, ShadowOuts and the Fielding table directly. A
' shared epilogue passes those codes to MoveShadowRunners and applies them to the Runners,
' PitcherRunners and ErrorRunners arrays in a fixed order. It then handles a batter thrown out
' stretching and posts the play text, the runs and any injury. Apart from its locals, everything
' it reads and writes is shared form state, so ResultNumber, Defender, OPlay, Matchup and the
' count must already hold the current play's values.
Option Strict Off
Option Explicit On

Partial Public Class frmGame
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' AddPitches runs before any case changes Balls or Strikes. Steal, StealHome, Scoreboard and
	''' RollDiceZ run inside individual cases, after the count or Outs may already have moved.
	''' </summary>
	Public Sub FindResult101()
		' Flags for the runners on first and third, read at the end when Fielding column 50 is
		' filled and, in cases 2 to 9, when deciding SacFly.
		Dim RunnerAdvancements(3) As Boolean
		' Batter outcome read by the epilogue: 0 no base, 1 to 3 the base reached, 4 the batter
		' scores, 5 to 7 bases 1 to 3 followed by a stretch decision (CBS = 5).
		Dim Result As Short
		Dim Errs As Short
		Dim i As Short
		Dim RunsScored As Short
		Dim OtherPlay As String
		Dim WasPassedBall As Boolean = False
		Dim WhosInjured As Short
		' Runner moves by base. Advs(3): -1 out, 0 holds, 1 to 5 scores, 6 tag-up decision.
		' Advs(1): -1 out, 0 holds, 1 to second, 2 to third, 3 scores, 4 and 5 to second or third
		' followed by a send decision, 6 left in place. Advs(2) is derived from Advs(1) after the
		' Select Case.
		Dim Advs(3) As Short
		Errs = 0
		' The count and outs are captured before any case changes them, so a later comparison with
		' "3-2 2" means three balls, two strikes and two outs at the start of the play.
		Dim StartCount As String = Balls.ToString() & "-" & Strikes.ToString() & " " & Outs.ToString()
		' Drawn once from stuff.GenRandomInt(1, 20) and reused in cases 53 and 63 to choose
		' between an unassisted putout and a throw.
		Dim RawPlay As Short = stuff.GenRandomInt(1, 20)
		Dim BatterAdvance As Boolean = True
		OtherPlay = ""
		Dim WasInjury As Boolean = False
		' Passed to Injury only when WasInjury is set. Case 45 changes it to "ejected"; the
		' popout-injury cases leave it as "yes".
		Dim InjuryName As String = "yes"
		
		''*** MODIFY THE PLAYS FROM POSITION PLAYERS
		
		If ResultNumber <> 1 Then
			' Codes ending in 0, from 10 to 90, carry no fielder, so the defender's position
			' number is added. For example, 60 with Defender 4 becomes 64, a grounder to second
			' handled in case 64. All other codes pass through unchanged.
			If ResultNumber = 10 Then
				ResultNumber = 10 + Defender
			ElseIf ResultNumber = 20 Then 
				ResultNumber = 20 + Defender
			ElseIf ResultNumber = 30 Then 
				ResultNumber = 30 + Defender
			ElseIf ResultNumber = 40 Then 
				ResultNumber = 40 + Defender
			ElseIf ResultNumber = 50 Then 
				ResultNumber = 50 + Defender
			ElseIf ResultNumber = 60 Then 
				ResultNumber = 60 + Defender
			ElseIf ResultNumber = 70 Then 
				ResultNumber = 70 + Defender
			ElseIf ResultNumber = 80 Then 
				ResultNumber = 80 + Defender
			ElseIf ResultNumber = 90 Then 
				ResultNumber = 90 + Defender
			End If
		End If
		
		If ResultNumber Mod 10 = 0 Then
			Defender = Defender
		End If
		
		' Indexes 0 to 3 cover the batter slot and the three bases. BeginRunners keeps the base
		' state from before the play, and the scorer arrays are cleared so the epilogue sees only
		' this play's scorers. Only Fielding columns 1 to 15 of each outs row are zeroed here.
		For i = 0 To 3
			Advs(i) = 0
			BeginRunners(i) = Runners(i)
			PitcherScorers(i) = 0
			Scorers(i) = 0
			ErrorScorers(i) = 0
			For x As Short = 1 To 15
				Fielding(i, x) = 0
			Next 
		Next i
		' On sacrifice and squeeze calls these count rules are skipped. Otherwise a ball on three
		' balls becomes a walk (21 to 44) and a strike on two strikes becomes a strikeout (22 to
		' 43). Code 24 with two outs and two strikes also becomes a strikeout. With two outs, the
		' lineout double plays 34 and 36 become plain lineouts 84 and 86, because no second out is
		' possible.
		Select Case OPlay
			Case "Sacrifice", "Squeeze Play", "Safety Squeeze"
			Case Else
				If Balls = 3 And ResultNumber = 21 Then
					ResultNumber = 44
				End If
				If Strikes = 2 And ResultNumber = 22 Then
					ResultNumber = 43
				End If
				If Outs = 2 And Strikes = 2 And ResultNumber = 24 Then
					ResultNumber = 43
				End If
				If Outs = 2 And ResultNumber = 34 Then
					ResultNumber = 84
				End If
				If Outs = 2 And ResultNumber = 36 Then
					ResultNumber = 86
				End If
				
		End Select
		
		AddPitches()
		' Both flags start set. Cases clear index 3 on errors, wild pitches, passed balls, balks,
		' lineouts and double plays so that column 50 is not credited for the runner on third.
		RunnerAdvancements(1) = True
		RunnerAdvancements(3) = True
		
		Select Case ResultNumber
			
			Case 1
				' Code 1 is handled by WeirdPlay101, which receives the locals that the epilogue
				' reads afterwards.
				WeirdPlay101(Result, Advs, Errs, BatterAdvance, OtherPlay, RunnerAdvancements)
			Case 2, 3, 4, 5, 6, 7, 8, 9
				' Cases 2 to 9 are a chance of an error by Defender. The title is set before
				' RollDiceZ so that any manual dice prompt is labelled, and the roll is read back
				' from d20Z.
				frmManualDice.titleBar = "Error?"
				RollDiceZ(False, False, True, False, False, True)
				' A roll of 1 is a two-base error: the batter goes to second, the runner from
				' first to third, and the runner on third scores. ShadowOuts rises without a real
				' out being added.
				If d20Z = 1 Then
					Errs = 2
					Result = 2
					Advs(1) = 2
					Advs(3) = 1
					OtherPlay = "e-" & Defender.ToString
					Fielding((Outs), 10) = Defender
					ShadowOuts = ShadowOuts + 1
				Else
					' Errs is set for rolls up to ResultNumber + 10, so code 6 errs on 1 to 16.
					' ResultNumber is at least 2 here, so the threshold is at least 12. Every roll
					' that takes a hit-plus-error branch below (5 or less, or 10 or less)
					' therefore also has Errs = 1.
					If d20Z <= (ResultNumber + 10) Then
						Errs = 1
					End If
					' Infielders (positions 1 to 6): a roll of 5 or less is a hit plus an error
					' that puts the batter on second, and other erring rolls put him on first.
					' Example: code 6, Defender 4, roll 12 gives e-4 with the batter on first;
					' roll 18 gives a 4-3 out.
					If Defender <= 6 Then
						If d20Z <= 5 Then
							Result = 2
							Advs(1) = 2
							Advs(3) = 1
							OtherPlay = "SINGLE and e-" & Defender.ToString
							Fielding((Outs), 10) = Defender
							Fielding((Outs), 10 + Defender) = 1
						ElseIf Errs = 1 Then 
							Result = 1
							Advs(1) = 1
							Advs(3) = 1
							OtherPlay = "e-" & Defender.ToString
							Fielding((Outs), 10) = Defender
							' Errors raise ShadowOuts without raising Outs, so ShadowOuts counts
							' the outs the inning would have had without the misplay.
							ShadowOuts = ShadowOuts + 1
							RunnerAdvancements(3) = False
						Else
							Result = 0
							Advs(1) = 1
							Advs(3) = 1
							' Any fielder other than the first baseman records the out with a
							' throw to first (putout 3, assist Defender); the first baseman makes
							' it unassisted.
							If Defender <> 3 Then
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								' Outs is capped at 3 after every increment in this method. The
								' cap also keeps the Fielding row index within 0 to 3.
								If Outs > 3 Then
									Outs = 3
								End If
								OtherPlay = Defender.ToString & "-3 putout"
								Fielding((Outs), 0) = 3
								Fielding((Outs), 1) = Defender
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								OtherPlay = Defender.ToString & "-unassisted putout"
								Fielding((Outs), 0) = 3
							End If
						End If
					Else
						' Outfielders have a wider hit-plus-error band (10 or less). A clean play
						' is a flyout with Advs(1) = 6, which leaves the runner on first in place
						' while the runner on third scores.
						If d20Z <= 10 Then
							Result = 2
							Advs(1) = 2
							Advs(3) = 1
							OtherPlay = "SINGLE and e-" & Defender.ToString
							Fielding((Outs), 10) = Defender
							Fielding((Outs), 10 + Defender) = 1
						ElseIf Errs = 1 Then 
							Result = 1
							Advs(1) = 1
							Advs(3) = 1
							OtherPlay = "e-" & Defender.ToString
							Fielding((Outs), 10) = Defender
							ShadowOuts = ShadowOuts + 1
							RunnerAdvancements(3) = False
						Else
							Result = 0
							Advs(1) = 6
							Advs(3) = 1
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							OtherPlay = "F" & Defender.ToString & " flyout"
							Fielding((Outs), 0) = Defender
						End If
					End If
				End If
				' Errors are charged to the fielding side. When Possession matches the visitor
				' scoreboard label the count goes to index 2, otherwise to index 1. Index 2 is the
				' side whose runs go to Score row 2 at the end.
				If Errs > 0 Then
					If Possession = lblScoreBoardV.Text.Trim Then
						Errors(2) = Errors(2) + 1
					End If
					If Possession = lblScoreBoardH.Text.Trim Then
						Errors(1) = Errors(1) + 1
					End If
				End If
				' Any outcome of cases 2 to 9 that keeps RunnerAdvancements(3) set and involves an
				' outfielder is flagged as SacFly.
				If RunnerAdvancements(3) And Defender >= 7 Then
					SacFly = True
				End If
				'UPGRADE_NOTE: Case ... End Case code was modified. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
				
			Case 11, 12, 13, 14, 15, 16
				' Fielding columns 11 to 19 mark a single to the fielder numbered by the last
				' digit. These are the same columns the error cases set through 10 + Defender.
				Fielding((Outs), ResultNumber) = 1
				' When the hitter wins the matchup on an infield single to anyone but the catcher,
				' the runner on first goes to second and then faces a send decision (Advs(1) = 4).
				' RunnerBonus becomes 5 when runners are sent, on a full count with two outs, or
				' with two outs. The nested bunt test can only fire for squeeze calls, which pass
				' the outer test.
				If Hitter = MatchupWinner And Not OPlay = "Sacrifice" And Not Defender = 2 Then
					If OPlay = "Send Runners" Or StartCount = "3-2 2" Or Outs = 2 Then
						RunnerBonus = 5
					End If
					Advs(1) = 4
					If OPlay = "Sacrifice" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
						RunnerBonus = 0
						Advs(1) = 1
					End If
				Else
					Advs(1) = 1
				End If
				Advs(3) = 1
				Result = 1
				' A "Prk" matchup sends the runner from first to third, replacing whatever Advs(1)
				' was set to above.
				If Matchup = "Prk" Then
					Advs(1) = 2
				End If
				' Thrower is set only when the hitter won the matchup. It names outfield position
				' 8 for the pitcher, 9 for the right side of the infield and 7 for the left side;
				' the catcher case sets none.
				Select Case ResultNumber
					Case 11
						OtherPlay = "P"
						If Hitter = MatchupWinner Then
							Thrower = 8
						End If
					Case 12
						OtherPlay = "C"
					Case 13
						OtherPlay = "1B"
						If Hitter = MatchupWinner Then
							Thrower = 9
						End If
					Case 14
						OtherPlay = "2B"
						If Hitter = MatchupWinner Then
							Thrower = 9
						End If
					Case 15
						OtherPlay = "3B"
						If Hitter = MatchupWinner Then
							Thrower = 7
						End If
					Case 16
						OtherPlay = "SS"
						If Hitter = MatchupWinner Then
							Thrower = 7
						End If
				End Select
				OtherPlay = "SINGLE to " & OtherPlay
				
			Case 17, 18, 19
				Fielding((Outs), ResultNumber) = 1
				' Outfield singles: winning the matchup sends the runner from first to second with
				' a send decision; otherwise he moves up one base.
				If MatchupWinner = Hitter Then
					Advs(1) = 4
					Advs(3) = 1
				Else
					Advs(1) = 1
					Advs(3) = 1
				End If
				If Matchup = "Prk" Then
					Advs(1) = 2
				End If
				Result = 1
				' With "Prk" the batter gets Result 5 (first base plus a stretch decision) and
				' StretchHitCan is raised.
				If Matchup = "Prk" Then
					Result = 5
					StretchHitCan = True
				End If
				' This test comes after the "Prk" adjustment, so under send conditions Advs(1)
				' ends at 4 even in a "Prk" matchup.
				If OPlay = "Send Runners" Or StartCount = "3-2 2" Or Outs = 2 Then
					RunnerBonus = 5
					Advs(1) = 4
				End If
				Thrower = Defender
				Select Case ResultNumber
					Case 17
						OtherPlay = "LF"
					Case 18
						OtherPlay = "CF"
					Case 19
						OtherPlay = "RF"
				End Select
				OtherPlay = "SINGLE to " & OtherPlay
				
			Case 21
				' A ball thrown during a bunt call leaves Balls unchanged. In every branch the
				' batter stays up (BatterAdvance False) and CBS is 4.
				If Not OPlay = "Sacrifice" And Not OPlay = "Squeeze Play" And Not OPlay = "Safety Squeeze" Then
					Balls = Balls + 1
					BallStrikeCall = "ball"
				End If
				CBS = 4
				BatterAdvance = False
				OtherPlay = "Ball " & Balls.ToString & " "
				
			Case 22
				If Not OPlay = "Sacrifice" And Not OPlay = "Squeeze Play" And Not OPlay = "Safety Squeeze" Then
					Strikes = Strikes + 1
					BallStrikeCall = "strike"
				End If
				CBS = 4
				' On a strike during a hit and run, Steal() resolves the runner's attempt, and
				' OPlay is renamed so that later code treats it as a lead-runner steal.
				If OPlay = "Hit & Run" Then
					Steal()
					OPlay = "Lead Runner Steal"
				Else
					CBS = 4
				End If
				BatterAdvance = False
				OtherPlay = "Strike " & Strikes.ToString & " "
				
			Case 23, 25, 27, 28, 29
				' Doubles: the runner from first reaches third with a send decision (Advs(1) = 5),
				' or scores under "Prk" (3). Only codes 27 to 29 can get the stretch Result 6 and
				' the runner bonus; 23 and 25 never do.
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 5
				Advs(3) = 1
				Result = 2
				If ResultNumber = 27 Or ResultNumber = 28 Or ResultNumber = 29 Then
					If Matchup = "Prk" Then
						Result = 6
						StretchHitCan = True
					End If
					If OPlay = "Send Runners" Or StartCount = "3-2 2" Or Outs = 2 Then
						RunnerBonus = 5
					End If
				End If
				Thrower = Defender
				If Matchup = "Prk" Then
					Advs(1) = 3
				End If
				Select Case ResultNumber
					Case 23
						OtherPlay = "RF"
					Case 25, 27
						OtherPlay = "LF"
					Case 28
						OtherPlay = "CF"
					Case 29
						OtherPlay = "RF"
				End Select
				OtherPlay = "DOUBLE to " & OtherPlay
				
			Case 24
				' With the pitcher as Defender, code 24 is a 1-5 pickoff of the runner on third.
				' Runners(3) is cleared and Scoreboard() is called before the epilogue. If this
				' makes the third out, RunnerThirdOutOfInning is set and CBS becomes 1.
				If Defender = 1 Then
					Advs(3) = -1
					Runners(3) = 0
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					CBS = 4
					If Outs = 3 Then
						RunnerThirdOutOfInning = True
						CBS = 1
					End If
					Scoreboard()
					BatterAdvance = False
					AdvanceTheBatter = False
					Fielding((Outs), 0) = 5
					Fielding((Outs), 1) = 1
					Fielding((Outs), 24) = 1
					OtherPlay = "Runner picked off, 1-5"
				Else
					' Otherwise the pitch is a strike and the catcher throws behind the runner on
					' third. A third strike records the strikeout first; the pickoff then adds
					' another out if fewer than three are recorded. Example: one out and two
					' strikes gives a strikeout (2 outs) and a 2-5 pickoff (3 outs), and
					' RunnerThirdOutOfInning stays unset because Strikes is 3.
					Strikes = Strikes + 1
					BallStrikeCall = "strike"
					If Strikes = 3 Then
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						Result = 0
						BatterAdvance = True
						Fielding((Outs), 0) = 2
						Fielding((Outs), 43) = 1
						OtherPlay = "STRIKEOUT" & vbNewLine
					End If
					If Outs < 3 Then
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						If Outs = 3 Then
							If Strikes < 3 Then
								RunnerThirdOutOfInning = True
							End If
							CBS = 1
						Else
							If Strikes < 3 Then
								CBS = 4
							End If
						End If
						Runners(3) = 0
						Advs(3) = -1
						BatterAdvance = False
						AdvanceTheBatter = False
						Fielding((Outs), 0) = 5
						Fielding((Outs), 1) = 2
						Fielding((Outs), 24) = 1
						OtherPlay = OtherPlay & "Runner picked off, 2-5"
					Else
						' If the strikeout already ended the inning, ResultNumber becomes 43. The
						' case has already been chosen, so this only changes later reads of
						' ResultNumber, such as the stretch check.
						ResultNumber = 43
					End If
				End If
				'UPGRADE_NOTE: Case ... End Case code was modified. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
				
			Case 26
				' Squeeze attempt on the pitch: StealHome() runs before the roll, and the roll is
				' compared with StealChance. If safe, the runner's id goes in column 32. If out,
				' his id goes in column 34, the out is recorded 1-2, and all three third-base
				' arrays are cleared.
				BatterAdvance = False
				OtherPlay = "Strike " & Strikes.ToString & " " & vbNewLine & "Squeeze play!" & vbNewLine
				StealHome()
				frmManualDice.titleBar = "Steal Home"
				RollDiceZ(False, False, True, False, False, True)
				If d20Z <= StealChance Then
					OtherPlay = OtherPlay & stuff.ExtractLastName(Runners(3)) & " is safe at home!"
					Advs(3) = 1
					Fielding((Outs), 32) = Runners(3)
				Else
					OtherPlay = OtherPlay & stuff.ExtractLastName(Runners(3)) & " is out at the plate!"
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(3) = -1
					Fielding((Outs), 0) = 2
					Fielding((Outs), 1) = 1
					Fielding((Outs), 34) = Runners(3)
					Runners(3) = 0
					PitcherRunners(3) = 0
					ErrorRunners(3) = 0
				End If
				CBS = 4
				'UPGRADE_NOTE: Case ... End Case code was modified. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
				
			Case 32
				Advs(1) = 0
				Advs(3) = 0
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Catcher popout with the pitcher hurt. The injury is only noted here and is
				' applied through Injury at the very end, after the score is posted.
				OtherPlay = "Popout to C.  Pitcher is injured."
				InjuryName = "yes"
				WhosInjured = Pitcher
				WasInjury = True
				Fielding((Outs), 0) = 2
				
			Case 34, 36
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Lineout to second or short: every runner holds and RunnerAdvancements(3) is
				' cleared, unless the runner on first is doubled off below.
				Advs(1) = 0
				Advs(2) = 0
				Advs(3) = 0
				Result = 0
				RunnerAdvancements(3) = False
				Select Case ResultNumber
					Case 34
						Fielding((Outs), 0) = 4
						' The double play happens only when the lineout was not the third out.
						' Outside sacrifice and squeeze calls, two-out 34 and 36 were already
						' rewritten to 84 and 86, so the plain-lineout branch is reached with two
						' outs only on those calls.
						If Outs < 3 Then
							Outs = Outs + 1
							' The second out of a double play adds to ShadowOuts only when
							' ShadowRunners(1) is nonzero. Every double play below follows the
							' same rule.
							If ShadowRunners(1) <> 0 Then
								ShadowOuts = ShadowOuts + 1
							End If
							If Outs > 3 Then
								Outs = 3
							End If
							OtherPlay = "Lineout to 2B, double play"
							Advs(1) = -1
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 4
						Else
							OtherPlay = "Lineout to 2B"
						End If
						'UPGRADE_NOTE: Case ... End Case code was modified. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"'
						
					Case 36
						Fielding((Outs), 0) = 6
						If Outs < 3 Then
							Outs = Outs + 1
							If ShadowRunners(1) <> 0 Then
								ShadowOuts = ShadowOuts + 1
							End If
							If Outs > 3 Then
								Outs = 3
							End If
							OtherPlay = "Lineout to SS, double play"
							Advs(1) = -1
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 6
						Else
							OtherPlay = "Lineout to SS"
						End If
				End Select
				
			Case 33, 35, 37, 38, 39
				' Triples: the runner from first scores (Advs(1) = 3). Codes 37 to 39 under "Prk"
				' give Result 7, third base followed by a stretch decision.
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 3
				Advs(3) = 1
				Result = 3
				If (ResultNumber = 37 Or ResultNumber = 38 Or ResultNumber = 39) AndAlso Matchup = "Prk" Then
					Result = 7
					StretchHitCan = True
				End If
				Select Case ResultNumber
					Case 33, 39
						OtherPlay = "RF"
					Case 35, 37
						OtherPlay = "LF"
					Case 38
						OtherPlay = "CF"
				End Select
				OtherPlay = "TRIPLE to " & OtherPlay
				
			Case 41
				' A wild pitch adds a ball and moves every runner up one base. On ball four it is
				' also recorded as a walk (column 44) and the batter takes first; otherwise he
				' stays up with CBS 4.
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 1
				Advs(3) = 1
				Balls = Balls + 1
				If Balls >= 4 Then
					Fielding((Outs), 44) = 1
					Result = 1
					OtherPlay = "Walk & Wild Pitch"
				Else
					CBS = 4
					BatterAdvance = False
					OtherPlay = "Wild Pitch"
				End If
				RunnerAdvancements(3) = False
				
			Case 42
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 1
				Advs(3) = 1
				Balls = Balls + 1
				' A passed ball works like a wild pitch, except that WasPassedBall is sent to
				' MoveShadowRunners and ErrorInInning is set when it is not ball four.
				WasPassedBall = True
				If Balls >= 4 Then
					Fielding((Outs), 44) = 1
					Result = 1
					OtherPlay = "Walk & Passed Ball"
				Else
					CBS = 4
					BatterAdvance = False
					ErrorInInning = True
					OtherPlay = "Passed Ball"
				End If
				RunnerAdvancements(3) = False
				
			Case 43
				Advs(1) = 0
				Advs(3) = 0
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Fielding((Outs), ResultNumber) = 1
				Fielding((Outs), 0) = 2
				OtherPlay = "STRIKEOUT"
				' Strikeout. On a hit and run or with runners sent, the runner still goes through
				' Steal() and OPlay is renamed. On a squeeze, the runner on third tries to steal
				' home as in case 26, and CBS is set to 1 whatever the result.
				If OPlay = "Hit & Run" Or OPlay = "Send Runners" Then
					Steal()
					OPlay = "Runner on 1st Steal"
				ElseIf OPlay = "Squeeze Play" Then 
					StealHome()
					frmManualDice.titleBar = "Steal Home"
					RollDiceZ(False, False, True, False, False, True)
					If d20Z <= StealChance Then
						OtherPlay = OtherPlay & stuff.ExtractLastName(Runners(3)) & " is safe at home!"
						Advs(3) = 1
						Fielding((Outs), 32) = Runners(3)
					Else
						OtherPlay = OtherPlay & stuff.ExtractLastName(Runners(3)) & " is out at the plate!"
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						Advs(3) = -1
						Fielding((Outs), 0) = 2
						Fielding((Outs), 1) = 1
						Fielding((Outs), 34) = Runners(3)
						Runners(3) = 0
						PitcherRunners(3) = 0
						ErrorRunners(3) = 0
					End If
					CBS = 1
				End If
				
			Case 44
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 1
				' Walk: the runner from first moves to second, but the runner on third stays
				' (Advs(3) = 0). Column 30 flags an intentional walk chosen through DPlay.
				Advs(3) = 0
				Result = 1
				OtherPlay = "WALK"
				If DPlay = "Intentional Walk" Then
					Fielding((Outs), 30) = 1
				End If
				
			Case 45
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 1
				Advs(3) = 0
				Result = 1
				OtherPlay = "Hit by Pitch"
				' A hit batter after a warning ejects the pitcher. The ejection goes through the
				' same Injury call as injuries, with InjuryName set to "ejected".
				If PitchersWarned Then
					OtherPlay = OtherPlay & vbNewLine & stuff.ExtractLastName(Pitcher) & " has been ejected"
					InjuryName = "ejected"
					WhosInjured = Pitcher
					WasInjury = True
				End If
				
			Case 46
				' Balk: all runners move up one, the batter stays at the plate, and column 50 is
				' not credited.
				Fielding((Outs), ResultNumber) = 1
				Advs(1) = 1
				Advs(3) = 1
				Result = 0
				BatterAdvance = False
				OtherPlay = "Balk"
				CBS = 4
				RunnerAdvancements(3) = False
				
			Case 47, 48, 49
				Fielding((Outs), ResultNumber) = 1
				' Home runs: the runner from first scores through Advs(1) = 3, the runner on third
				' through Advs(3) = 1, and the batter through Result 4.
				Advs(1) = 3
				Advs(3) = 1
				Result = 4
				Select Case ResultNumber
					Case 47
						OtherPlay = "LF"
					Case 48
						OtherPlay = "CF"
					Case 49
						OtherPlay = "RF"
				End Select
				OtherPlay = "Homerun to " & OtherPlay
				
			Case 51, 52, 53, 54, 55, 56
				' Ground outs to an infielder add one out, and the runners on first and third each
				' move up one base. Fielding column 0 holds the putout fielder and column 1 the
				' assist.
				Advs(1) = 1
				Advs(3) = 1
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Select Case ResultNumber
					Case 51
						OtherPlay = "1-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 1
					Case 52
						OtherPlay = "2-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 2
					Case 53
						' A grounder to first is taken unassisted on squeeze calls or when RawPlay
						' is 1 to 5. Otherwise the first baseman throws to the pitcher (3-1).
						If OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Or RawPlay <= 5 Then
							OtherPlay = "3-unassisted"
							Fielding((Outs), 0) = 3
						Else
							OtherPlay = "3-1 putout"
							Fielding((Outs), 0) = 1
							Fielding((Outs), 1) = 3
						End If
						
					Case 54
						OtherPlay = "4-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 4
					Case 55
						OtherPlay = "5-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 5
					Case 56
						OtherPlay = "6-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 6
				End Select
				
			Case 57, 58, 59
				' Medium-deep flyouts: the runner on third scores and the runner on first stays
				' (6). RunnerBonus is set to -3 and SacFly is raised.
				Advs(1) = 6
				Advs(3) = 1
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Thrower = Defender
				RunnerBonus = -3
				SacFly = True
				Select Case ResultNumber
					Case 57
						OtherPlay = "Medium deep F7 putout"
						Fielding((Outs), 0) = 7
					Case 58
						OtherPlay = "Medium deep F8 putout"
						Fielding((Outs), 0) = 8
					Case 59
						OtherPlay = "Medium deep F9 putout"
						Fielding((Outs), 0) = 9
				End Select
				
			Case 61
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Grounder to the pitcher. If the first out leaves outs to spare, it is a 1-6-3
				' double play: the force at second goes on the row of the first out, and the out
				' at first on the next row along with the double-play flag in column 61. The
				' runner on third scores on contact or squeeze calls and holds otherwise.
				If Outs < 3 Then
					Fielding((Outs), 0) = 6
					Fielding((Outs), 1) = 1
					If OPlay = "Contact Play ON" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
						Outs = Outs + 1
						If ShadowRunners(1) <> 0 Then
							ShadowOuts = ShadowOuts + 1
						End If
						If Outs > 3 Then
							Outs = 3
						End If
						Result = 0
						Advs(1) = -1
						Advs(3) = 1
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 6
						Fielding((Outs), 61) = 1
						OtherPlay = "1-6-3 double play"
						RunnerAdvancements(3) = False
					Else
						Outs = Outs + 1
						If ShadowRunners(1) <> 0 Then
							ShadowOuts = ShadowOuts + 1
						End If
						If Outs > 3 Then
							Outs = 3
						End If
						Result = 0
						Advs(1) = -1
						Advs(3) = 0
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 6
						Fielding((Outs), 61) = 1
						OtherPlay = "1-6-3 double play"
						RunnerAdvancements(3) = False
					End If
				Else
					' At two outs before the play, it is a plain 1-3 with no runner movement.
					Result = 0
					Advs(1) = 0
					Advs(3) = 0
					Fielding((Outs), 0) = 3
					Fielding((Outs), 1) = 1
					OtherPlay = "1-3 putout"
				End If
				
			Case 62
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Grounder to the catcher on a contact or squeeze call: the runner on third is
				' caught in a rundown (putout 2, assists 2, 5, 1, 6) while the batter reaches
				' second. Otherwise the play is a 2-3 out.
				If OPlay = "Contact Play ON" Or OPlay = "Squeeze Play" Or OPlay = "Safety Squeeze" Then
					Result = 2
					Advs(1) = 2
					Advs(3) = -1
					OtherPlay = "2-5-1-6-2 rundown"
					Fielding((Outs), 0) = 2
					Fielding((Outs), 1) = 2
					Fielding((Outs), 2) = 5
					Fielding((Outs), 3) = 1
					Fielding((Outs), 4) = 6
				Else
					If OPlay = "Squeeze Play" Then
						Result = 0
						Advs(1) = 1
						Advs(3) = 1
						OtherPlay = "2-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 2
					Else
						Result = 0
						Advs(1) = 1
						Advs(3) = 0
						OtherPlay = "2-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 2
					End If
				End If
				
			Case 63
				If Outs < 2 Then
					' Grounder to first with fewer than two outs. The infield-in test needs the
					' first baseman in (FielderDepth(3) = 1) and at least one of positions 4 to 6
					' in.
					If FielderDepth(3) = 1 And (FielderDepth(4) = 1 Or FielderDepth(5) = 1 Or FielderDepth(6) = 1) Then
						If OPlay = "Contact Play ON" Or OPlay = "Safety Squeeze" Then
							frmManualDice.titleBar = "Runner Beats Throw?"
							RollDiceZ(False, False, True, False, False, True)
							' The runner beats the throw when the roll is at most his "run"
							' rating, read from xmlBB by using Runners(3) as the PLAYER position
							' index; Val turns the trimmed attribute into a number. In both
							' branches the batter reaches first (Result 1).
							If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(Runners(3)) & "]/HIT").Attributes("run").InnerText.Trim) Then
								Advs(1) = 1
								Advs(3) = 1
								Result = 1
								OtherPlay = "Runner safe!  FC"
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = -1
								Result = 1
								OtherPlay = "3-2 putout"
								Fielding((Outs), 0) = 2
								Fielding((Outs), 1) = 3
							End If
							Result = 1
						ElseIf OPlay = "Squeeze Play" Then 
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = 1
							Result = 0
							OtherPlay = "3-unassisted"
							Fielding((Outs), 0) = 3
						Else
							' With no call and the infield in, the runner holds. RawPlay up to 15
							' gives a 3-1 putout; a higher value gives 3-unassisted.
							If RawPlay <= 15 Then
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = 0
								Result = 0
								OtherPlay = "3-1 putout"
								Fielding((Outs), 0) = 1
								Fielding((Outs), 1) = 3
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = 0
								Result = 0
								OtherPlay = "3-unassisted"
								Fielding((Outs), 0) = 3
							End If
						End If
					Else
						' With the infield back, a safety squeeze still tests the runner against
						' the throw home, and a plain squeeze trades the batter's out for the run.
						' Any other call is a 3-6-3 double play in which the runner on third
						' scores.
						If OPlay = "Safety Squeeze" Then
							frmManualDice.titleBar = "Runner Beats Throw?"
							RollDiceZ(False, False, True, False, False, True)
							If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(Runners(3)) & "]/HIT").Attributes("run").InnerText.Trim) Then
								Advs(1) = 1
								Advs(3) = 1
								Result = 1
								OtherPlay = "Runner safe!  FC"
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = -1
								Result = 1
								OtherPlay = "3-2 putout"
								Fielding((Outs), 0) = 2
								Fielding((Outs), 1) = 3
							End If
							Result = 1
						Else
							If OPlay = "Squeeze Play" Then
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = 1
								Result = 0
								OtherPlay = "3-unassisted"
								Fielding((Outs), 0) = 3
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Result = 0
								Advs(1) = -1
								Advs(3) = 1
								OtherPlay = "3-6-3 double play"
								Fielding((Outs), 0) = 6
								Fielding((Outs), 1) = 3
								' Outs was below 2 on entry and is now at most 2, so row Outs + 1
								' used for the second out is at most 3.
								Fielding((Outs) + 1, 0) = 3
								Fielding((Outs) + 1, 1) = 6
								Fielding((Outs) + 1, 61) = 1
								Outs = Outs + 1
								If ShadowRunners(1) <> 0 Then
									ShadowOuts = ShadowOuts + 1
								End If
								If Outs > 3 Then
									Outs = 3
								End If
								RunnerAdvancements(3) = False
							End If
						End If
					End If
				Else
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(1) = 0
					Advs(3) = 0
					Result = 0
					OtherPlay = "3-unassisted"
					Fielding((Outs), 0) = 3
				End If
				
			Case 64
				If Outs < 2 Then
					' Grounder to second with fewer than two outs. With the second baseman in, a
					' contact call tests the runner home against his run rating, and otherwise a
					' 4-3 out leaves him holding. With the second baseman back, it is a 4-6-3
					' double play and the run scores. Only "Contact Play ON" is tested here.
					If FielderDepth(4) = 1 Then
						If OPlay = "Contact Play ON" Then
							frmManualDice.titleBar = "Runner Beats Throw?"
							RollDiceZ(False, False, True, False, False, True)
							If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(Runners(3)) & "]/HIT").Attributes("run").InnerText.Trim) Then
								Advs(1) = 1
								Advs(3) = 1
								Result = 1
								OtherPlay = "Runner safe!  FC"
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = -1
								Result = 1
								OtherPlay = "4-2 putout"
								Fielding((Outs), 0) = 2
								Fielding((Outs), 1) = 4
							End If
							Result = 1
						Else
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = 0
							Result = 0
							OtherPlay = "4-3 putout"
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 4
						End If
					Else
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						Result = 0
						Advs(1) = -1
						Advs(3) = 1
						OtherPlay = "4-6-3 double play"
						Fielding((Outs), 0) = 6
						Fielding((Outs), 1) = 4
						Fielding((Outs) + 1, 0) = 3
						Fielding((Outs) + 1, 1) = 6
						Fielding((Outs) + 1, 61) = 1
						Outs = Outs + 1
						If ShadowRunners(1) <> 0 Then
							ShadowOuts = ShadowOuts + 1
						End If
						If Outs > 3 Then
							Outs = 3
						End If
						RunnerAdvancements(3) = False
					End If
				Else
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(1) = 0
					Advs(3) = 0
					Result = 0
					OtherPlay = "4-3 putout"
					Fielding((Outs), 0) = 3
					Fielding((Outs), 1) = 4
				End If
				
			Case 65
				If Outs < 2 Then
					' Grounder to third, with no roll in any branch. With the infield in, a
					' contact or safety squeeze call throws the runner out at home 5-2, a squeeze
					' gives 5-3 with the run scoring, and otherwise 5-3 with the runner holding.
					If FielderDepth(5) = 1 Then
						If OPlay = "Contact Play ON" Or OPlay = "Safety Squeeze" Then
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = -1
							Result = 1
							OtherPlay = "5-2 putout"
							Fielding((Outs), 0) = 2
							Fielding((Outs), 1) = 5
							Result = 1
						ElseIf OPlay = "Squeeze Play" Then 
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = 1
							Result = 0
							OtherPlay = "5-3 putout"
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 5
						Else
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = 0
							Result = 0
							OtherPlay = "5-3 putout"
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 5
						End If
					Else
						' With the third baseman back, a safety squeeze is still 5-2 and a squeeze
						' still scores the run. Anything else becomes a 5-4-3 double play with the
						' runner on third scoring.
						If OPlay = "Safety Squeeze" Then
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = -1
							Result = 1
							OtherPlay = "5-2 putout"
							Fielding((Outs), 0) = 2
							Fielding((Outs), 1) = 5
							Result = 1
						ElseIf OPlay = "Squeeze Play" Then 
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = 1
							Result = 0
							OtherPlay = "5-3 putout"
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 5
						Else
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Result = 0
							Advs(1) = -1
							Advs(3) = 1
							OtherPlay = "5-4-3 double play"
							Fielding((Outs), 0) = 4
							Fielding((Outs), 1) = 5
							Fielding((Outs) + 1, 0) = 3
							Fielding((Outs) + 1, 1) = 4
							Fielding((Outs) + 1, 61) = 1
							Outs = Outs + 1
							If ShadowRunners(1) <> 0 Then
								ShadowOuts = ShadowOuts + 1
							End If
							If Outs > 3 Then
								Outs = 3
							End If
							RunnerAdvancements(3) = False
						End If
					End If
				Else
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(1) = 0
					Advs(3) = 0
					Result = 0
					OtherPlay = "5-3 putout"
					Fielding((Outs), 0) = 3
					Fielding((Outs), 1) = 5
				End If
				
			Case 66
				If Outs < 2 Then
					' Grounder to short, handled like case 64 with position 6 in place of 4.
					If FielderDepth(6) = 1 Then
						If OPlay = "Contact Play ON" Then
							frmManualDice.titleBar = "Runner Beats Throw?"
							RollDiceZ(False, False, True, False, False, True)
							If d20Z <= Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(Runners(3)) & "]/HIT").Attributes("run").InnerText.Trim) Then
								Advs(1) = 1
								Advs(3) = 1
								Result = 1
								OtherPlay = "Runner safe!  FC"
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(1) = 1
								Advs(3) = -1
								Result = 1
								OtherPlay = "6-2 putout"
								Fielding((Outs), 0) = 2
								Fielding((Outs), 1) = 6
							End If
							Result = 1
						Else
							Outs = Outs + 1
							ShadowOuts = ShadowOuts + 1
							If Outs > 3 Then
								Outs = 3
							End If
							Advs(1) = 1
							Advs(3) = 0
							Result = 0
							OtherPlay = "6-3 putout"
							Fielding((Outs), 0) = 3
							Fielding((Outs), 1) = 6
						End If
					Else
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						Result = 0
						Advs(1) = -1
						Advs(3) = 1
						OtherPlay = "6-4-3 double play"
						Fielding((Outs), 0) = 4
						Fielding((Outs), 1) = 6
						Fielding((Outs) + 1, 0) = 3
						Fielding((Outs) + 1, 1) = 4
						Fielding((Outs) + 1, 61) = 1
						Outs = Outs + 1
						If ShadowRunners(1) <> 0 Then
							ShadowOuts = ShadowOuts + 1
						End If
						If Outs > 3 Then
							Outs = 3
						End If
						RunnerAdvancements(3) = False
					End If
				Else
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(1) = 0
					Advs(3) = 0
					Result = 0
					OtherPlay = "6-3 putout"
					Fielding((Outs), 0) = 3
					Fielding((Outs), 1) = 6
				End If
				
			Case 67, 68, 69
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Advs(1) = 0
				' Advs(3) = 6 leaves the runner on third to a tag-up decision, which the epilogue
				' starts through SendRunner and CBS = 5. The runner on first holds.
				Advs(3) = 6
				Thrower = Defender
				SacFly = True
				Select Case ResultNumber
					Case 67
						OtherPlay = "F7 flyout"
						Fielding((Outs), 0) = 7
					Case 68
						OtherPlay = "F8 flyout"
						Fielding((Outs), 0) = 8
					Case 69
						OtherPlay = "F9 flyout"
						Fielding((Outs), 0) = 9
				End Select
				
			Case 71
				' With fewer than two outs, the runner from first is forced, the runner on third
				' scores and the batter is safe. At two outs it is a plain 1-3. Neither branch
				' writes Fielding credits.
				If Outs < 2 Then
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(1) = -1
					Advs(3) = 1
					Result = 1
					OtherPlay = "4-3 putout Run scores on fielder's choice"
				Else
					Outs = Outs + 1
					ShadowOuts = ShadowOuts + 1
					If Outs > 3 Then
						Outs = 3
					End If
					Advs(1) = 0
					Advs(3) = 0
					Result = 0
					OtherPlay = "1-3 putout"
				End If
				
			Case 73, 74, 75, 76
				' Codes 73 to 76 test Outs before any out is added. When Outs is already 3, no out
				' is added and only the credits are written.
				If Outs < 3 Then
					Select Case ResultNumber
						Case 73
							' Infield in on a contact call lets the run score with everyone safe
							' and no out. Infield in without the call is an out at first with the
							' runner holding. Infield back is a force at second, with the run
							' scoring and the batter safe.
							If FielderDepth(3) = 1 And (FielderDepth(4) = 1 Or FielderDepth(5) = 1 Or FielderDepth(6) = 1) Then
								If OPlay = "Contact Play ON" Then
									Advs(3) = 1
									Advs(1) = 1
									Result = 1
									OtherPlay = "Safe at home.  Run scores on fielder's choice"
								Else
									Outs = Outs + 1
									ShadowOuts = ShadowOuts + 1
									If Outs > 3 Then
										Outs = 3
									End If
									Advs(3) = 0
									Advs(1) = 1
									Result = 0
									OtherPlay = "3-1 putout"
									Fielding((Outs), 0) = 1
									Fielding((Outs), 1) = 3
								End If
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(3) = 1
								Advs(1) = -1
								Result = 1
								OtherPlay = "3-6 force out"
								Fielding((Outs), 0) = 6
								Fielding((Outs), 1) = 3
							End If
						Case 74
							If FielderDepth(4) = 1 Then
								If OPlay = "Contact Play ON" Then
									Advs(3) = 1
									Advs(1) = 1
									Result = 1
									OtherPlay = "Safe at home.  Run scores on fielder's choice"
								Else
									Outs = Outs + 1
									ShadowOuts = ShadowOuts + 1
									If Outs > 3 Then
										Outs = 3
									End If
									Advs(3) = 0
									Advs(1) = 1
									Result = 0
									OtherPlay = "4-3 putout"
									Fielding((Outs), 0) = 3
									Fielding((Outs), 1) = 4
								End If
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(3) = 1
								Advs(1) = -1
								Result = 1
								OtherPlay = "4-6 force out"
								Fielding((Outs), 0) = 6
								Fielding((Outs), 1) = 4
							End If
						Case 75
							'UPGRADE_WARNING: Couldn't resolve default property of object Runners(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
							Runners = Runners
							If FielderDepth(5) = 1 Then
								If OPlay = "Contact Play ON" Then
									Advs(3) = 1
									Advs(1) = 1
									Result = 1
									OtherPlay = "Safe at home.  Run scores on fielder's choice"
								Else
									Outs = Outs + 1
									ShadowOuts = ShadowOuts + 1
									If Outs > 3 Then
										Outs = 3
									End If
									Advs(3) = 0
									Advs(1) = 1
									Result = 0
									OtherPlay = "5-3 putout"
									Fielding((Outs), 0) = 3
									Fielding((Outs), 1) = 5
								End If
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(3) = 1
								Advs(1) = -1
								Result = 1
								OtherPlay = "5-4 force out"
								Fielding((Outs), 0) = 4
								Fielding((Outs), 1) = 5
							End If
							
						Case 76
							If FielderDepth(6) = 1 Then
								If OPlay = "Contact Play ON" Then
									Advs(3) = 1
									Advs(1) = 1
									Result = 1
									OtherPlay = "Safe at home.  Run scores on fielder's choice"
								Else
									Outs = Outs + 1
									ShadowOuts = ShadowOuts + 1
									If Outs > 3 Then
										Outs = 3
									End If
									Advs(3) = 0
									Advs(1) = 1
									Result = 0
									OtherPlay = "6-3 putout"
									Fielding((Outs), 0) = 3
									Fielding((Outs), 1) = 6
								End If
							Else
								Outs = Outs + 1
								ShadowOuts = ShadowOuts + 1
								If Outs > 3 Then
									Outs = 3
								End If
								Advs(3) = 1
								Advs(1) = -1
								Result = 1
								OtherPlay = "6-4 force out"
								Fielding((Outs), 0) = 4
								Fielding((Outs), 1) = 6
							End If
					End Select
				Else
					Advs(3) = 0
					Advs(1) = 0
					Result = 0
					Select Case ResultNumber
						Case 73
							OtherPlay = "3-1 putout"
							Fielding((Outs), 0) = 1
							Fielding((Outs), 1) = 3
						Case 74
							OtherPlay = "4-6 force out"
							Fielding((Outs), 0) = 6
							Fielding((Outs), 1) = 4
						Case 75
							OtherPlay = "5-4 force out"
							Fielding((Outs), 0) = 4
							Fielding((Outs), 1) = 5
						Case 76
							OtherPlay = "6-4 force out"
							Fielding((Outs), 0) = 4
							Fielding((Outs), 1) = 6
					End Select
				End If
				
			Case 72
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Catcher grounder. Unless the out ended the inning, a contact call has the runner
				' on third tagged out 2-5 while the batter reaches first; otherwise it is 2-3 and
				' the runner holds.
				If Outs < 3 Then
					If OPlay = "Contact Play ON" Then
						Result = 1
						Advs(3) = -1
						Advs(1) = 1
						OtherPlay = "2-5 putout"
						Fielding((Outs), 0) = 5
						Fielding((Outs), 1) = 2
					Else
						Result = 0
						Advs(3) = 0
						Advs(1) = 1
						OtherPlay = "2-3 putout"
						Fielding((Outs), 0) = 3
						Fielding((Outs), 1) = 2
					End If
				Else
					Result = 0
					Advs(3) = 0
					Advs(1) = 0
					OtherPlay = "2-3 putout"
					Fielding((Outs), 0) = 3
					Fielding((Outs), 1) = 2
				End If
				
			Case 77, 78, 79
				' Flyouts where the runner on third scores outright and the runner on first stays
				' in place.
				Advs(3) = 1
				Advs(1) = 6
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Thrower = Defender
				SacFly = True
				Select Case ResultNumber
					Case 77
						OtherPlay = "F7 putout"
						Fielding((Outs), 0) = 7
					Case 78
						OtherPlay = "F8 putout"
						Fielding((Outs), 0) = 8
					Case 79
						OtherPlay = "F9 putout"
						Fielding((Outs), 0) = 9
				End Select
				
			Case 82
				Advs(1) = 0
				Advs(3) = 0
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Popout to the catcher with the batter injured. As in case 32, the injury is
				' applied at the end.
				OtherPlay = "Popout to C.  Batter is injured."
				InjuryName = "yes"
				WhosInjured = Hitter
				WasInjury = True
				Fielding((Outs), 0) = 2
				
			Case 81, 83, 84, 85, 86
				Advs(1) = 0
				Advs(3) = 0
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Select Case ResultNumber
					Case 81
						OtherPlay = "Lineout to P"
						Fielding((Outs), 0) = 1
					Case 83
						OtherPlay = "Lineout to 1B"
						Fielding((Outs), 0) = 3
					Case 84
						OtherPlay = "Lineout to 2B"
						Fielding((Outs), 0) = 4
					Case 85
						OtherPlay = "Lineout to 3B"
						Fielding((Outs), 0) = 5
					Case 86
						OtherPlay = "Lineout to SS"
						Fielding((Outs), 0) = 6
				End Select
				' With runners sent, a lineout that is not the third out doubles off the runner on
				' first. Runners(1) is cleared here and also through Advs(1) = -1.
				If OPlay = "Send Runners" Then
					If Outs < 3 Then
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						Runners(1) = 0
						Advs(1) = -1
						OtherPlay = OtherPlay & vbNewLine & " Runner is caught off first. "
						Select Case ResultNumber
							Case 81
								OtherPlay = OtherPlay & "1-3 Force"
								Fielding((Outs), 0) = 3
								Fielding((Outs), 1) = 1
							Case 83
								OtherPlay = OtherPlay & "3-unassisted"
								Fielding((Outs), 0) = 3
							Case 84
								OtherPlay = OtherPlay & "4-3 Force"
								Fielding((Outs), 0) = 3
								Fielding((Outs), 1) = 4
							Case 85
								OtherPlay = OtherPlay & "5-3 Force"
								Fielding((Outs), 0) = 3
								Fielding((Outs), 1) = 5
							Case 86
								OtherPlay = OtherPlay & "6-3 Force"
								Fielding((Outs), 0) = 3
								Fielding((Outs), 1) = 6
						End Select
					End If
				End If
				
			Case 87, 88, 89
				Advs(1) = 0
				Advs(3) = 6
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				' Shallow flyouts leave the runner on third to a tag-up decision. RunnerBonus is
				' lowered by 5 only when the out did not end the inning.
				If Outs < 3 Then
					RunnerBonus = RunnerBonus - 5
				End If
				SacFly = True
				Select Case ResultNumber
					Case 87
						OtherPlay = "Shallow F7 flyout"
						Fielding((Outs), 0) = 7
					Case 88
						OtherPlay = "Shallow F8 flyout"
						Fielding((Outs), 0) = 8
					Case 89
						OtherPlay = "Shallow F9 flyout"
						Fielding((Outs), 0) = 9
				End Select
				
			Case 91, 92, 93, 94, 95, 96
				Advs(1) = 0
				Advs(3) = 0
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Select Case ResultNumber
					Case 91
						OtherPlay = "F1 popout"
						Fielding((Outs), 0) = 1
					Case 92
						OtherPlay = "F2 popout"
						Fielding((Outs), 0) = 2
					Case 93
						OtherPlay = "F3 popout"
						Fielding((Outs), 0) = 3
					Case 94
						OtherPlay = "F4 popout"
						Fielding((Outs), 0) = 4
					Case 95
						OtherPlay = "F5 popout"
						Fielding((Outs), 0) = 5
					Case 96
						OtherPlay = "F6 popout"
						Fielding((Outs), 0) = 6
				End Select
				' On a squeeze, a popout with outs to spare also doubles off the runner on third,
				' with the third baseman taking the putout.
				If OPlay = "Squeeze Play" Then
					If Outs < 3 Then
						Runners(3) = 0
						Advs(3) = -1
						Outs = Outs + 1
						ShadowOuts = ShadowOuts + 1
						If Outs > 3 Then
							Outs = 3
						End If
						Select Case ResultNumber
							Case 91
								OtherPlay = OtherPlay & vbNewLine & "...and the runner is doubled-off third, 1-5"
								Fielding((Outs), 0) = 5
								Fielding((Outs), 1) = 1
							Case 92
								OtherPlay = OtherPlay & vbNewLine & "...and the runner is doubled-off third, 2-5"
								Fielding((Outs), 0) = 5
								Fielding((Outs), 1) = 2
							Case 93
								OtherPlay = OtherPlay & vbNewLine & "...and the runner is doubled-off third, 3-5"
								Fielding((Outs), 0) = 5
								Fielding((Outs), 1) = 3
							Case 94
								OtherPlay = OtherPlay & vbNewLine & "...and the runner is doubled-off third, 4-5"
								Fielding((Outs), 0) = 5
								Fielding((Outs), 1) = 4
							Case 95
								OtherPlay = OtherPlay & vbNewLine & "...and the runner is doubled-off third, 5-unassisted"
								Fielding((Outs), 0) = 5
							Case 96
								OtherPlay = OtherPlay & vbNewLine & "...and the runner is doubled-off third, 6-5"
								Fielding((Outs), 0) = 5
								Fielding((Outs), 1) = 6
						End Select
					End If
				End If
				
			Case 97, 98, 99
				Advs(1) = 0
				' Handled like codes 67 to 69: a tag-up decision for the runner on third, and the
				' runner on first holds.
				Advs(3) = 6
				Result = 0
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Thrower = Defender
				SacFly = True
				Select Case ResultNumber
					Case 97
						OtherPlay = "F7 flyout"
						Fielding((Outs), 0) = 7
					Case 98
						OtherPlay = "F8 flyout"
						Fielding((Outs), 0) = 8
					Case 99
						OtherPlay = "F9 flyout"
						Fielding((Outs), 0) = 9
				End Select
				
			' A charging corner infielder cuts down the runner at home. The third-base arrays are
			' cleared here, Advs(3) = -1 marks him out, and the batter reaches first.
			Case 103, 105
				Advs(3) = -1
				Advs(1) = 1
				Runners(3) = 0
				ErrorRunners(3) = 0
				PitcherRunners(3) = 0
				Result = 1
				Outs = Outs + 1
				ShadowOuts = ShadowOuts + 1
				If Outs > 3 Then
					Outs = 3
				End If
				Select Case ResultNumber
					Case 103
						OtherPlay = "3-2 put-out" & vbNewLine & " Charging 1B cuts down lead runner at home"
						Fielding((Outs), 0) = 2
						Fielding((Outs), 1) = 3
					Case 105
						OtherPlay = "5-2 put-out" & vbNewLine & " Charging 3B cuts down lead runner at home"
						Fielding((Outs), 0) = 2
						Fielding((Outs), 1) = 5
				End Select
				
		End Select
		
		' An error on this play marks the inning. ErrorInInning is read below when deciding which
		' runners get ErrorRunners flags.
		If Errs > 0 Then
			ErrorInInning = True
		End If
		
		'*** move 2nd to 3rd or 2nd to 1st, etc.
		If Advs(1) = 1 Then
			' Advs(2) for the runner on second is derived from Advs(1): 1 and 4 give 1, 2 and 5
			' give 2, 3 gives 3, 6 gives 0, and -1 or 0 leave it unchanged. For example, a double
			' sets Advs(1) = 5, so Advs(2) becomes 2. In this method Advs(2) is only passed to
			' MoveShadowRunners.
			Advs(2) = 1
		End If
		If Advs(1) = 2 Then
			Advs(2) = 2
		End If
		If Advs(1) = 3 Then
			Advs(2) = 3
		End If
		If Advs(1) = 4 Then
			Advs(2) = 1
		End If
		If Advs(1) = 5 Then
			Advs(2) = 2
		End If
		If Advs(1) = 6 Then
			Advs(2) = 0
		End If
		
		' MoveShadowRunners receives the outcome before the real Runners arrays are changed below.
		MoveShadowRunners("101", Errs, WasPassedBall, False, Result, Advs, OtherPlay)
		
		' And binds tighter than Or, so this reads (two outs and an error this inning) or at least
		' three shadow outs. In either case every runner now on base is flagged in ErrorRunners.
		If Outs = 2 And ErrorInInning Or ShadowOuts >= 3 Then
			If Runners(1) <> 0 Then
				ErrorRunners(1) = 1
			End If
			If Runners(2) <> 0 Then
				ErrorRunners(2) = 1
			End If
			If Runners(3) <> 0 Then
				ErrorRunners(3) = 1
			End If
		End If
		
		' Once the third out is made, this whole block is skipped, and the Runners arrays and
		' RunsScored stay unchanged.
		If Outs < 3 Then
			' Third base is settled first, so a runner from first sent to third (Advs(1) = 2 or 5)
			' lands in an emptied slot. A scoring runner's player, pitcher and error-flag values
			' move to index 3 of the scorer arrays, and RunsScored rises by one.
			Select Case Advs(3)
				Case -1
					PBPRunner3Sit = "Out"
					Runners(3) = 0
				Case 0
					PBPRunner3Sit = "Holds"
				Case 1
					PBPRunner3Sit = "Safe"
					PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
					RunsScored = RunsScored + 1
					Scorers(3) = Runners(3)
					Runners(3) = 0
					PitcherScorers(3) = PitcherRunners(3)
					PitcherRunners(3) = 0
					ErrorScorers(3) = ErrorRunners(3)
					ErrorRunners(3) = 0
					
				Case 2, 3, 4, 5
					PBPRunner1Sit = "Safe"
					PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(3)) & " scores!"
					RunsScored = RunsScored + 1
					Scorers(3) = Runners(3)
					Runners(3) = 0
					PitcherScorers(3) = PitcherRunners(3)
					PitcherRunners(3) = 0
					ErrorScorers(3) = ErrorRunners(3)
					ErrorRunners(3) = 0
				' Value 6 hands the runner on third to a tag-up decision: SendRunner names him and
				' CBS becomes 5.
				Case 6
					SendRunner = Runners(3)
					CBS = 5
			End Select
			
			' First base is settled next. Each move copies the player, the pitcher of record and
			' the error flag together, which keeps the three arrays aligned per base.
			Select Case Advs(1)
				Case -1
					PBPRunner1Sit = "Out"
					Runners(1) = 0
				Case 0
					PBPRunner1Sit = "Holds"
				Case 1
					PBPRunner1Sit = "Safe"
					Runners(2) = Runners(1)
					Runners(1) = 0
					PitcherRunners(2) = PitcherRunners(1)
					PitcherRunners(1) = 0
					ErrorRunners(2) = ErrorRunners(1)
					ErrorRunners(1) = 0
				Case 2
					PBPRunner1Sit = "Safe"
					Runners(3) = Runners(1)
					Runners(1) = 0
					PitcherRunners(3) = PitcherRunners(1)
					PitcherRunners(1) = 0
					ErrorRunners(3) = ErrorRunners(1)
					ErrorRunners(1) = 0
				Case 3
					PBPRunner1Sit = "Safe"
					PBPScoring = PBPScoring & vbNewLine & stuff.ExtractLastName(Runners(1)) & " scores!"
					RunsScored = RunsScored + 1
					Scorers(1) = Runners(1)
					Runners(1) = 0
					PitcherScorers(1) = PitcherRunners(1)
					PitcherRunners(1) = 0
					ErrorScorers(1) = ErrorRunners(1)
					ErrorRunners(1) = 0
				' Values 4 and 5 place the runner at second or third, then name him in SendRunner
				' with CBS = 5 for the extra-base decision.
				Case 4
					Runners(2) = Runners(1)
					Runners(1) = 0
					PitcherRunners(2) = PitcherRunners(1)
					PitcherRunners(1) = 0
					ErrorRunners(2) = ErrorRunners(1)
					ErrorRunners(1) = 0
					SendRunner = Runners(2)
					CBS = 5
				Case 5
					Runners(3) = Runners(1)
					Runners(1) = 0
					PitcherRunners(3) = PitcherRunners(1)
					PitcherRunners(1) = 0
					ErrorRunners(3) = ErrorRunners(1)
					ErrorRunners(1) = 0
					SendRunner = Runners(3)
					CBS = 5
				Case 6
			End Select
			
			' The batter is placed last, after the bases he lands on have been cleared. His
			' ErrorRunners flag is set when this play had an error, or when there are two outs and
			' an error earlier in the inning. PitcherRunners records the current pitcher, and
			' Results 5 to 7 also set CBS = 5.
			Select Case Result
				Case 1
					Runners(1) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorRunners(1) = 1
					End If
					PitcherRunners(1) = Pitcher
				Case 2
					Runners(2) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorRunners(2) = 1
					End If
					PitcherRunners(2) = Pitcher
				Case 3
					Runners(3) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorRunners(3) = 1
					End If
					PitcherRunners(3) = Pitcher
				Case 4
					RunsScored = RunsScored + 1
					Scorers(0) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorScorers(0) = 1
					End If
					PitcherScorers(0) = Pitcher
				Case 5
					Runners(1) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorRunners(1) = 1
					End If
					PitcherRunners(1) = Pitcher
					CBS = 5
				Case 6
					Runners(2) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorRunners(2) = 1
					End If
					PitcherRunners(2) = Pitcher
					CBS = 5
				Case 7
					Runners(3) = Hitter
					If Errs > 0 Or Outs = 2 And ErrorInInning Then
						ErrorRunners(3) = 1
					End If
					PitcherRunners(3) = Pitcher
					CBS = 5
			End Select
		End If
		
		' A nonzero ThrownOutOnStretch is the fielder number recorded as the assist. The batter
		' was already placed by Result 5, 6 or 7, so the base to clear follows ResultNumber: below
		' 20 (singles) the out is at second and Runners(1) is cleared, below 30 (doubles) at
		' third, otherwise at home. For example, code 19 with Defender 9 gives the putout to the
		' shortstop.
		If ThrownOutOnStretch <> 0 Then
			Outs = Outs + 1
			ShadowOuts = ShadowOuts + 1
			If Outs > 3 Then
				Outs = 3
			End If
			Select Case ResultNumber
				Case Is < 20
					If Defender = 9 Then
						Fielding((Outs), 0) = 6
					Else
						Fielding((Outs), 0) = 4
					End If
					Runners(1) = 0
					ShadowRunners(1) = 0
				Case Is < 30
					Fielding((Outs), 0) = 5
					Runners(2) = 0
					ShadowRunners(2) = 0
				Case Else
					Fielding((Outs), 0) = 2
					Runners(3) = 0
					ShadowRunners(3) = 0
			End Select
			Fielding((Outs), 1) = ThrownOutOnStretch
			OtherPlay = OtherPlay & "Batter thrown out attempting to stretch hit, " & ThrownOutOnStretch.ToString & "-" & Fielding((Outs), 0).ToString
		End If
		
		' The play text is shown unless the program runs in AutoPlay or RunSched mode with
		' UseAutoPlayGraphics not set to 1.
		If (UseAutoPlayGraphics = 1 And (ProgramType = "AutoPlay" Or ProgramType = "RunSched")) Or (ProgramType <> "AutoPlay" And ProgramType <> "RunSched") Then
			lblScoring.Text = OtherPlay
		End If
		
		' Runs go to row 1 of Score when the visitors bat and to row 2 otherwise, in the column
		' for the current Inning.
		If Possession.Trim = lblScoreBoardV.Text.Trim Then
			'UPGRADE_WARNING: Couldn't resolve default property of object Score(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Score(1, Inning) = Score(1, Inning) + RunsScored
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object Score(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Score(2, Inning) = Score(2, Inning) + RunsScored
		End If
		' Column 50 of the current outs row: with no error it takes RunsScored when the third-base
		' flag is set. With an error, it is set to 1 when the third-base flag is set, then raised
		' by 1 when the first-base flag is set and Scorers(1) is nonzero. An e-4 from cases 2 to 9
		' clears the third-base flag, so only the runner from first can change it.
		If Errs = 0 Then
			If RunnerAdvancements(3) Then
				Fielding((Outs), 50) = RunsScored
			End If
		Else
			If RunnerAdvancements(3) Then
				Fielding((Outs), 50) = 1
			End If
			If RunnerAdvancements(1) Then
				If Scorers(1) <> 0 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object Fielding(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					Fielding((Outs), 50) = Fielding((Outs), 50) + 1
				End If
			End If
		End If
		' The injury or ejection is applied last, after the runs and the play text have been
		' posted.
		If WasInjury Then
			Injury(WhosInjured, InjuryName)
		End If
		
	End Sub
End Class
