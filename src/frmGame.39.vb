' Chooses a relief pitcher for a team by rating each bullpen slot's fatigue as a code in a
' parallel Pitchers array: 1 fresh, 5 fresh but used within one schedule record, 10 tired but
' within 40% of a pitch count, 100 held back. AutoFindPitcher reads rotation slots from the league
' XML: 1 up to the rotation's days, 11 for Closer, 12–13 for setup, 14–15 for middle and 16–19 for
' long relief. It first tries the slots that fit the relief situation, then shuffles the bullpen
' with RandomizeBullpen and falls back through looser codes. CheckPitcherOveruse vetoes candidates
' by comparing season stats against a user-set tolerance.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Xml
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns the bullpen player number to bring in, or 0 when no slot holds a positive entry.
	''' Bullpen is read from index 1 to 100, so it needs at least 101 elements, and RandomizeBullpen
	''' reorders it in place.
	''' </summary>
	Private Function AutoFindPitcher(ByVal Tm As Short, ByVal Bullpen() As Short, ByVal ReliefSituation As String, ByVal BatHand As String, ByVal pitches() As Short) As Short
		Dim ctr As Short
		Dim c As Short
		' Fatigue code per bullpen index; 0 means the slot was never rated.
		Dim Pitchers(100) As Short
		Dim ValidList() As Short
		Dim Status(4) As Short
        Dim player As Short
		Dim PlayerNum As Short
		Dim LoopCtr As Short
		Dim Pcode As Short
		Dim BestListStart As Short
		Dim BestListEnd As Short
        Dim xElem1 As XmlElement
		Dim x As Short
		Dim TmSide As Short
		Dim rotStr As String
		Dim Closer As Short
		Dim CountClosePitches As Boolean
		Dim t As Short
		Dim CurrDay As Short
		Dim MinDays As Short
		Dim HowtoUse As Short

		ReDim ValidList(5)
		
		player = 0
		Closer = 0
		CountClosePitches = False
		
		'USE THIS TO FIND BEST PITCHER WITH NO REGARDS TO WHEN LAST PITCHED
		
		'FIND BEST PITHER, GENERALLY MANAGER'S CHOICE
		rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & 11 & "]").InnerText.Trim
		' Closer is the player in rotation slot 11; the relief pass below hides him according to
		' Pcode.
		Closer = stuff.FindPlayerRetro(rotStr, PlayerList)
		
		'CHECK FOR BEST AVAILABLE RELIEVER
		xElem1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/COACH/PITCHING")
		' Pcode becomes the position (1 to 3) of the first coach pitching value equal to 1; if
		' none is 1, it keeps the third value parsed.
		For ctr = 1 To 3
			Pcode = Val(stuff.TildaParser(xElem1.InnerText.Trim, 10, ctr))
			If Pcode = 1 Then
				Pcode = ctr
				Exit For
			End If
		Next ctr
		
		' TmSide (1 visitor, 2 home) is the team key passed to CheckPitcherOveruse, not Tm.
		If Tm = Visitor Then
			TmSide = 1
		Else
			TmSide = 2
		End If

        'get retro id from bullpen number
		xElem1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION")
		MinDays = Val(xElem1.GetAttribute("days").Trim)

        ' CtrChPitcher is a form field, so it counts calls across the game and stops at 6.
        CtrChPitcher = CtrChPitcher + 1
		If CtrChPitcher > 6 Then CtrChPitcher = 6
		
		CurrDay = MinDays + 1 - CtrChPitcher
		
		'CHECK IF ANY AVAILABLE RELIEVERS
		CountPitchers(Tm, Bullpen, Status)
		' When CountPitchers reports anyone in the first two status groups, the starters in
		' rotation slots 1 to MinDays are rated; otherwise the starter pass is skipped.
		If Status(1) + Status(2) > 0 Then
			CurrDay = MinDays
		Else
			CurrDay = -1
		End If
		
		If CurrDay <> -1 Then
			For t = 1 To CurrDay
				
				rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & t & "]").InnerText.Trim
				ctr = stuff.FindPlayerRetro(rotStr, PlayerList)
				
				If ctr <> 0 Then
					Dim mFounPit As Boolean  'found pitcher in bullpen, set to false, must be reset for evey pitcher in rotation
					'found match, update fatigue
					mFounPit = False
					For x = 1 To 100
						If ctr = Bullpen(x) Then
							Pitchers(x) = Val(stuff.UpdateFatigue(Tm, ctr, SchedCurrentRecord, "pitches"))
							c = Pitchers(x)
							' A starter gets code 10 when his fatigue is at most 40% of his
							' starting pitch count; pitchCountStart 90 gives a limit of 36, so
							' fatigue 30 is 10 and 40 is 100.
							If c <= CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & ctr & "]/PITCH").Attributes("pitchCountStart").InnerText.Trim) * 0.4) Then
								Pitchers(x) = 10
							Else
								Pitchers(x) = 100
							End If
						End If
                    Next x

                    'get player stats
                    xElem1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & ctr & "]/PITCH")
                    ' Starters with a start count of 60 or less and some relief count are flagged
                    ' as usable from the bullpen.
                    If Val(xElem1.Attributes("pitchCountStart").InnerText.Trim) <= 60 And Val(xElem1.Attributes("pitchCountRelief").InnerText.Trim) > 0 Then
                        mFounPit = True
                    End If

                    'found match?, set pic code to 100
                    For x = 1 To 100
                        If Bullpen(x) = ctr Then
                            ' Unflagged starters not at code 10 stay at 100, which keeps them out
                            ' of the relief pass below.
                            If Not mFounPit And Not Pitchers(x) = 10 Then
                                Pitchers(x) = 100
                            End If
                            Exit For
                        End If
                    Next x

                End If
				
			Next t
		End If
		
		'FIND PITCHERS NOT IN ROTATION
		For x = 1 To 100
			If Bullpen(x) <> 0 Then
				player = stuff.FindPlayer100(Tm, Bullpen(x))
            End If

            ' Slots already at 100 from the starter pass are skipped, while code-10 starters are
            ' rated again against the relief pitch count. Past slot 20, the first slot failing
            ' this test ends the scan, so later slots stay at 0.
            If player <> 0 And Pitchers(x) <> 100 Then
				xElem1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & player & "]")
				Pitchers(x) = Val(stuff.UpdateFatigue(Tm, Bullpen(x), SchedCurrentRecord, "pitches"))
				
				c = Pitchers(x)
				If c = 0 Then
					Pitchers(x) = 1
					' Fatigue 0 gives code 1, demoted to 5 when the player's lastplayed record is
					' within one of the current record, e.g. lastplayed 41 at record 42.
					If Abs(SchedCurrentRecord - Val(xElem1.GetAttribute("lastplayed"))) <= 1 Then Pitchers(x) = 5
				ElseIf c <= CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & Bullpen(x) & "]/PITCH").Attributes("pitchCountRelief").InnerText.Trim) * 0.4) Then 
					Pitchers(x) = 10
				Else
					Pitchers(x) = 100
				End If
				
				' Outside a closing situation the closer is hidden at 100 by Pcode: 1 never lets
				' him pitch, 2 allows setup only, 3 allows setup or middle, and any other Pcode
				' leaves his code alone.
				If Bullpen(x) = Closer And ReliefSituation <> "close" Then
					Select Case Pcode
						Case 1
							Pitchers(x) = 100
						Case 2
							If ReliefSituation = "setup" Then
								Pitchers(x) = Pitchers(x)
							Else
								Pitchers(x) = 100
							End If
						Case 3
							If ReliefSituation = "setup" Or ReliefSituation = "middle" Then
								Pitchers(x) = Pitchers(x)
							Else
								Pitchers(x) = 100
							End If
					End Select
				End If
			ElseIf x > 20 Then 
				Exit For
			End If
		Next x
				
		'check dependant core set to select closer on day off
		HowtoUse = 0
		Select Case ReliefSituation
			' Long relief scans rotation slots 16 to 19 twice: the first pass accepts only code 1,
			' the second also code 5, and overused pitchers are skipped in both.
			Case "long"
				HowtoUse = 1
				Do 
					PlayerNum = 16
					Do 
						rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & PlayerNum & "]").InnerText.Trim
						player = stuff.FindPlayerRetro(rotStr, PlayerList)
						If player <> 0 Then
							'GET STATS OF PLAYER
                            For LoopCtr = 1 To 100
                                If Bullpen(LoopCtr) = player And Not CheckPitcherOveruse(TmSide, player) Then
                                    If Pitchers(LoopCtr) = 1 Then
                                        AutoFindPitcher = player
                                        Exit Function
                                    ElseIf HowtoUse = 2 And Pitchers(LoopCtr) <= 5 Then
                                        AutoFindPitcher = player
                                        Exit Function
                                    End If
                                End If
                            Next LoopCtr

                        End If
						PlayerNum = PlayerNum + 1
                    Loop While PlayerNum < 20
					
					HowtoUse = HowtoUse + 1
                Loop While HowtoUse < 3
				
			Case "middle"
				HowtoUse = 1
				Do 
					' The first pass takes slot 14 for a left-handed batter and 15 for a
					' right-handed one, accepting code 1; the second flips to the other slot and
					' also accepts code 5. With any other BatHand, PlayerNum starts at 0, so slot
					' 14 is tried first.
					If HowtoUse = 1 And BatHand = "L" Then
						PlayerNum = 14
					ElseIf HowtoUse = 1 And BatHand = "R" Then 
						PlayerNum = 15
					ElseIf PlayerNum = 14 Then 
						PlayerNum = 15
					Else
						PlayerNum = 14
					End If
					
					rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & PlayerNum & "]").InnerText.Trim
					player = stuff.FindPlayerRetro(rotStr, PlayerList)
					If player <> 0 Then
						'GET STATS OF PLAYER
                        For LoopCtr = 1 To 100
                            If Bullpen(LoopCtr) = player Then
                                If Pitchers(LoopCtr) = 1 And Not CheckPitcherOveruse(TmSide, player) Then
                                    AutoFindPitcher = player
                                    Exit Function
                                ElseIf HowtoUse = 2 And Pitchers(LoopCtr) <= 5 And Not CheckPitcherOveruse(TmSide, player) Then
                                    AutoFindPitcher = player
                                    Exit Function
                                End If
                            End If
                        Next LoopCtr
                    End If
					HowtoUse = HowtoUse + 1
                Loop While HowtoUse < 3
				
			Case "setup"
				HowtoUse = 1
				Do 
                    ' This hand-based pick is what the second pass flips: for an L batter, pass 2
                    ' resets to 12 and then switches to 13.
                    If BatHand = "L" Then
                        PlayerNum = 12
                    Else
                        PlayerNum = 13
                    End If

                    If HowtoUse = 1 And BatHand = "L" Then
                        PlayerNum = 12
                    ElseIf HowtoUse = 1 And BatHand = "R" Then 
                        PlayerNum = 13
                    ElseIf PlayerNum = 12 Then 
                        PlayerNum = 13
                    Else
                        PlayerNum = 12
                    End If
					
					rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & PlayerNum & "]").InnerText.Trim
					player = stuff.FindPlayerRetro(rotStr, PlayerList)
					If player <> 0 Then
						'GET STATS OF PLAYER
                        For LoopCtr = 1 To 100
                            If Bullpen(LoopCtr) = player Then
                                If Pitchers(LoopCtr) = 1 And Not CheckPitcherOveruse(TmSide, player) Then
                                    AutoFindPitcher = player
                                    Exit Function
                                ElseIf HowtoUse = 2 And Pitchers(LoopCtr) <= 5 And Not CheckPitcherOveruse(TmSide, player) Then
                                    AutoFindPitcher = player
                                    Exit Function
                                End If
                            End If
                        Next LoopCtr
                    End If
					HowtoUse = HowtoUse + 1
                Loop While HowtoUse < 3
				
			Case "close"
				' The closer is taken at code 10 or better unless overused; otherwise control
				' falls through to the general search.
				PlayerNum = 11
				
				rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & PlayerNum & "]").InnerText.Trim
				player = stuff.FindPlayerRetro(rotStr, PlayerList)
				If player <> 0 Then
                    'GET STATS OF PLAYER
                    For LoopCtr = 1 To 100
                        If Bullpen(LoopCtr) = player And Not CheckPitcherOveruse(TmSide, player) Then
                            If Pitchers(LoopCtr) <= 10 Then
                                AutoFindPitcher = player
                                Exit Function
                            Else
                                'NO NEED TO INSERT CODE, FALL THROUGH AND TRY SETTING UP
                            End If
                        End If
                    Next LoopCtr
                End If
		End Select


		' Shuffling gives equal-code relievers a random order in the scans below, and Bullpen and
		' Pitchers stay paired index by index.
		Call RandomizeBullpen(Bullpen, Pitchers)
        'TRY FOR A CODE 1 RELIEVER
        For LoopCtr = 1 To 100
            If Bullpen(LoopCtr) > 0 Then
                If Pitchers(LoopCtr) = 1 And Not CheckPitcherOveruse(TmSide, Bullpen(LoopCtr)) Then
                    AutoFindPitcher = Bullpen(LoopCtr)
                    Exit Function
                End If
            End If
        Next LoopCtr
		
		'NO CODE 1 RELIEVER, SO TALK HIS PITCHER, BUT CHECK PITCH COUNT
		rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & 11 & "]").InnerText.Trim
		player = stuff.FindPlayerRetro(rotStr, PlayerList)
		
		' The closer is the next choice if rated 10 or better and his relief pitch count is at
		' least 30.
		If player <> 0 Then
            'GET STATS OF PLAYER
            For LoopCtr = 1 To 100
				If Bullpen(LoopCtr) = player Then
					If Pitchers(LoopCtr) <= 10 Then
						xElem1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & player & "]/PITCH")

                        If Val(xElem1.GetAttribute("pitchCountRelief").Trim) >= 30 Then
                            AutoFindPitcher = player
                            Exit Function
                        End If
                    End If
                End If
            Next LoopCtr
        End If
		
        'NO CODE 1 RELIEVER OR THE RELIEVER CALLED OUT AT A PITCH COUNT > 30, TRY CODE 1.5 RELIEVER
        For LoopCtr = 1 To 100
            If Bullpen(LoopCtr) > 0 Then
                If Pitchers(LoopCtr) = 5 Then
                    AutoFindPitcher = Bullpen(LoopCtr)
                    Exit Function
                End If
            End If
        Next LoopCtr

        'NO CODE 1 OR 1.5 RELIEVER, TRY CODE 2 RELIEVER
        For LoopCtr = 1 To 100
            If Bullpen(LoopCtr) > 0 Then
                If Pitchers(LoopCtr) = 10 Then
                    AutoFindPitcher = Bullpen(LoopCtr)
                    Exit Function
                End If
            End If
        Next LoopCtr

        'NO CODE 2 RELIEVER, TRY ACE, USED TO TRY US CODE BUT NOT SURE HE HAS CODE FOR A REASON
        rotStr = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & 11 & "]").InnerText.Trim
        player = stuff.FindPlayerRetro(rotStr, PlayerList)
		
        ' Any closer still in the bullpen is taken now, whatever his code.
        For LoopCtr = 1 To 100
            If Bullpen(LoopCtr) = player And player <> 0 Then
                AutoFindPitcher = player
                Exit Function
            End If
        Next LoopCtr

        'NO ACE OR US RELIEVER, NO CODE 1, 1.5 OR 2 RELIEVER, TRY NO CODE
        For LoopCtr = 1 To 100
            If Bullpen(LoopCtr) > 0 Then
                If Pitchers(LoopCtr) = 100 Then
                    AutoFindPitcher = Bullpen(LoopCtr)
                    Exit Function
                End If
            End If
        Next LoopCtr
		
		'NO NO CODE RELIEVER, TRY NON-ACTIVE PLAYER
        For LoopCtr = 1 To 100
            If Bullpen(LoopCtr) > 0 Then
                If Pitchers(LoopCtr) <= 100 Then
                    AutoFindPitcher = Bullpen(LoopCtr)
                    Exit Function
                End If
            End If
        Next LoopCtr

        ' Reached only when no bullpen slot from 1 to 100 holds a positive entry.
        AutoFindPitcher = 0
    End Function
	
	''' <summary>
	''' Shuffles the bullpen and its fatigue codes together, then packs nonzero players to the
	''' front. Index 0 is never moved, and the caller sees the changes because arrays are reference
	''' types even when passed ByVal.
	''' </summary>
	Private Sub RandomizeBullpen(ByVal Bp() As Short, ByVal Ft() As Short)
		'FUNCTION TO RANDOMIZE THE BULLPEN OF RELIEVERS
		Dim ctr As Integer
		Dim ct2 As Integer
		Dim Temp1 As Integer
		Dim Temp2 As Integer
		Dim Rnd As Random
		Rnd = New System.Random()

        'PERFORM INITIAL MIXING
        For ctr = 1 To Bp.GetUpperBound(0)
			' Random.Next excludes its upper limit, so ct2 falls between ctr and one below the
			' last index, except on the last pass, where Next(n, n) returns n.
			ct2 = Rnd.Next(ctr, Bp.GetUpperBound(0))
            Temp1 = Bp(ct2)
            Temp2 = Ft(ct2)
            Bp(ct2) = Bp(ctr)
            Ft(ct2) = Ft(ctr)
            Bp(ctr) = Temp1
            Ft(ctr) = Temp2
        Next ctr

        'MIX UP ZERO PLAYERS AT END OF QUEUE
        For ctr = 1 To Bp.GetUpperBound(0) - 1
			' Each empty slot pulls forward the next nonzero player and his code, and the vacated
			' slot gets code 5; for example, 0, 7, 0, 9 becomes 7, 9, 0, 0.
			If Bp(ctr) = 0 Then
                For ct2 = ctr + 1 To Bp.GetUpperBound(0)
                    If Bp(ct2) <> 0 Then
                        Bp(ctr) = Bp(ct2)
                        Bp(ct2) = 0
                        Ft(ctr) = Ft(ct2)
                        Ft(ct2) = 5
                        Exit For
                    End If
                Next ct2
            End If
        Next ctr

        Bp = Bp
    End Sub
	
    ''' <summary>
    ''' Returns True when pitcher p's usage exceeds the user's tolerance; Tm is the 1/2 team side
    ''' used for the season stat lookup. It returns False for p = 0 or when UsePOverusage is 0.
    ''' </summary>
    Private Function CheckPitcherOveruse(ByVal Tm As Short, ByVal p As Short) As Boolean
		
		'SEE IF PITCHER HAS MET PITCHER OVERUSAGE
		Dim Max As Single
		Dim Current As Single
		Dim StatLine(400) As Integer
        Dim xElem As XmlElement
        Dim x As Single

		If p = 0 Then
			CheckPitcherOveruse = False
			Exit Function
		End If
		
		'GET STAT LINE SO FAR
		Call stuff.GetStatSeasonSoFar(False, Tm, p, StatLine)
		
		' Max is stat-line entry 70 divided by 3, compared below against the IP attribute from the
		' player's STATS element.
		Max = StatLine(70) / 3
		xElem = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/STATS")
		Current = Val(xElem.GetAttribute("IP").Trim)
		
		xElem = xmlUser.SelectSingleNode("/USER/SETTINGS/UseInjuries")
		x = Val(xElem.GetAttribute("UsePOverusage"))
		If x = 0 Then
            CheckPitcherOveruse = False
            Exit Function
		Else
            ' The setting is a percentage margin: 25 makes the limit 1.25, so Max 50 against
            ' Current 36 gives a ratio of about 1.39 and flags overuse.
            x = x / 100
            x = x + 1
        End If

        ' Single division by a Current of 0 gives Infinity when Max is positive, which flags
        ' overuse, or NaN when Max is 0, which does not.
        If Max / Current > x Then
            CheckPitcherOveruse = True
        Else
            CheckPitcherOveruse = False
        End If
		
	End Function
	
End Class
