' Imports a delimited play-by-play style input file into league XML totals. Each record is read
' into a 0–800 slot array, two team indices are matched from retro initials, and counts are
' tallied in two passes into three team-indexed arrays of 81 columns. Those arrays are then
' written as tilde-separated strings into each team's PITCH, HIT and FIELD nodes, into two 40-team
' group STATS nodes and into a league STATS node. The shared xmlBB document is changed in memory
' throughout and handed to SaveBBFile at the end. Before this runs, SSFile, Records, StatsCount,
' StatsNumber, PlayerList and PlayerLast must be set.
Imports System.Xml

Partial Public Class frmDataImporter
	Inherits System.Windows.Forms.Form

    Public Sub UniversalTeamImport()
		Dim slot, DObj, Seasons As Integer
		Dim temps(800) As String
		' First index is the team, 1–80, with row 0 used as a scratch accumulator for group and
		' league totals. Second index is split 1 or 2, with 3 as their total. Third index is one
		' of 81 stat columns, 0–80, one per tilde field written out.
		Dim TeamFieldBatAssisted(80, 3, 80) As Integer
		Dim TeamFieldBatUnassisted(80, 3, 80) As Integer
		' Second index here is fielding position 1–9, with 10 as the sum of all positions.
		Dim TeamFieldUnassisted(80, 10, 80) As Integer
		Dim cs As String
		Dim E1 As String = " "
		Dim stringsb As String = ""
		Dim stringsa As String = ""

		Dim PitchingTeam As Integer
		Dim BattingTeam As Integer
		Dim p, ts As Integer
		Dim i As Integer
		Dim ss, s1 As String
		Dim bttemp(9) As Short
		Dim FldPos(3) As Short
		Dim TPitcher(3) As Short
		Dim io As Integer
		Dim TeamFieldErrors(80, 9) As Short
		Dim TeamErrors(80, 9) As Short
		' Holds the previous pass's value of slot 180 so that the pkoffs markers are reset only
		' when that value changes.
		Dim move As String = "Start"
		' One marker per side, chosen by slot 189. Index 1 is used when slot 189 is 0 and index 0
		' when it is 1. A nonzero marker stops the per-side tallies at 488 from repeating while
		' slot 180 stays the same.
		Dim pkoffs(1) As Short
		Dim TeamInitials() As String
		Dim z, z1 As Integer

		' Val returns 0 for blank or non-numeric text as well as for "0", so all of these abort.
		If Val(Me.txtSeason.Text) = 0 Then
			MsgBox("Input the season into the season text box.")
			Exit Sub
		End If

		' Rejects an unset name or a leftover filter pattern before any file is opened.
		If SSFile = "*.APC" Or SSFile = "" Or SSFile = Nothing Then Exit Sub
		If SSFile = "" Or SSFile = "*.CSV" Then Exit Sub

		' SSNum is shared with the rest of the class; every early exit after the open must close
		' it.
		SSNum = FreeFile()
		Try
			FileOpen(SSNum, SSFile, OpenMode.Input)
		Catch
			MsgBox("Could not open file.")
			Exit Sub
        End Try

        '################################

        Me.ProgressBar1.Maximum = CInt(Records)
		Me.ProgressBar2.Maximum = 10

		DObj = 0

		Dim counter As Integer
		Dim temp As Integer
        Dim tempelement As XmlElement
        ' Index 0 is left unused so that a team's position here matches its 1-based TEAMDATA
        ' index. XmlElement.GetAttribute returns an empty string when "retro" is absent, and such
        ' teams count as unset.
        ReDim TeamInitials(80)
        temp = 0
		For counter = 1 To 80
			tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(counter) & "]/TEAMINITIALS")
			TeamInitials(counter) = tempelement.GetAttribute("retro").Trim
			If TeamInitials(counter) <> "" Then temp = temp + 1
		Next
		' At least one team needs retro initials or no record could be assigned. The file is
		' already open, so it is closed before leaving.
		If temp = 0 Then
			MsgBox("The retro team initials have not been set. Please rectify and try again.")
			FileClose(SSNum)
			Exit Sub
		End If


        ' Both arrays are indexed by PLAYER node position, in parallel with PlayerList, so the
        ' hand lookups can move between a player's list index and their attributes.
        Dim throws(PlayerLast) As String
        Dim bats(PlayerLast) As String

        txtFoundLabels.Text += vbCrLf & "Setting Throwing Hand Info " & vbCrLf
        ' setting the men right throwing and left throwing
        For io = 1 To PlayerLast
            tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(io) & "]")
            throws(io) = tempelement.GetAttribute("throws").Trim
            bats(io) = tempelement.GetAttribute("bats").Trim
        Next

        ' Builds 81 zero fields, one per column 0–80, for example "0~0~…~0~", the same layout
        ' written back after tallying.
        cs = ""
		For temp = 0 To 80
			cs = cs & "0" & "~"
		Next

        ' Resets every team's PITCH 1–3, HIT 1–3 and FIELD 1–10 nodes to all zeros before any
        ' counts are gathered.
        For i = 1 To 80
            For io = 1 To 3
                tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/STATS/PITCH[" & io & "]")

                tempelement.InnerText = cs

            Next io

            For io = 1 To 3
                tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/STATS/HIT[" & io & "]")

                tempelement.InnerText = cs

            Next

            For io = 1 To 10

                tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/STATS/FIELD[" & io & "]")
                tempelement.InnerText = cs

            Next

        Next i

        txtFoundLabels.Text += vbCrLf & "Compiling Team Hitting/Pitching Data " & vbCrLf

        lblProgress.Text = "Team Hitting/Pitching"

		' DoEvents lets the form repaint and the progress bars move during a long import.
		Do While EOF(SSNum) = False
			Windows.Forms.Application.DoEvents()
			io = 0

			' Every slot is reset to "0" for each record, so slots not listed in StatsNumber read
			' as "0" and nothing carries over from the previous record. Slots 145 and 146 start
			' blank instead.
			Do
				temps(io) = "0"
				io = io + 1
			Loop Until io > 800

			temps(145) = ""
			temps(146) = ""

			' DObj wraps back to 1 past Records so the bar never goes over its maximum. Because
			' DObj = 1 records are not tallied (143), the first record is skipped. With Records =
			' 100, record 101 is skipped too.
			DObj = DObj + 1
			If DObj > Records Then
				DObj = 1
			End If

			ProgressBar1.Value = DObj
			lblCount.Text = DObj.ToString + "/" + Records.ToString


			' Input reads the next StatsCount comma-delimited values in order, placing the io-th
			' one into slot StatsNumber(io).
			For io = 1 To StatsCount
				Input(SSNum, temps(StatsNumber(io)))
			Next io

			' z is the index tallied on pass 1 and z1 on pass 2. Both stay 0 when no initials
			' match.
			If DObj <> 1 Then
				PitchingTeam = 0
				z = 0
				z1 = 0
				' Matches the first three characters of slot 180 and all of slot 702 against the
				' team initials, with slot 189 deciding which index each match fills. With slot
				' 189 = 0, the slot 180 team becomes z1 and the slot 702 team becomes z; otherwise
				' the two are swapped. The loop stops once both are found.
				For i = 1 To 80
					If Mid(temps(180), 1, 3) = TeamInitials(i) Then

						If CDbl(temps(189)) = 0 Then
							z1 = i
						Else
							z = i
						End If
					End If
					If temps(702) = TeamInitials(i) Then
						If CDbl(temps(189)) = 0 Then
							z = i
						Else
							z1 = i
						End If
					End If
					If z <> 0 And z1 <> 0 Then Exit For
				Next


				' Each record is processed twice. PitchingTeam 1 tallies TeamFieldBatAssisted for
				' z split by p, and PitchingTeam 2 tallies TeamFieldBatUnassisted for z1 split by
				' BattingTeam. Code after the player loop runs on both passes, the team fielding counts on pass 2 only.
				Do
					PitchingTeam = PitchingTeam + 1
					' And binds tighter than Or, so pass 1 runs the player loop when slot 132 or
					' 130 is nonzero, and pass 2 when slot 134 is nonzero.
					If PitchingTeam = 1 And temps(132) <> "0" Or PitchingTeam = 1 And temps(130) <> "0" Or PitchingTeam = 2 And temps(134) <> "0" Then
						For io = 1 To PlayerLast
							Dim btn As Boolean = False
							' io is the matching player's position, reused at 192 to read the same
							' player's PLAYER node.
							If PitchingTeam = 1 And PlayerList(io) = temps(132) Or PitchingTeam = 2 And PlayerList(io) = temps(134) Then

								' Slot 4 is reused as scratch for the resolved hand. Pass 1 starts
								' from slot 135 and pass 2 from slot 133, and a "?" in either is
								' replaced using the lookup helpers.
								temps(4) = "0"
                                'begin the hand checking process.
                                If PitchingTeam = 1 Then temps(4) = temps(135)
								If PitchingTeam = 2 Then temps(4) = temps(133)
								If temps(135).Trim = "?" Then
									ss = FindPitcherHand(temps(132), temps(134), PlayerList, throws, bats)
									If PitchingTeam = 1 Then temps(4) = ss
								End If
								If temps(133).Trim = "?" Then
									s1 = FindBatterHand(temps(132), temps(134), PlayerList, throws, bats)
									If PitchingTeam = 2 Then temps(4) = s1
								End If
								'check to see if it was fixed
								'if not, look it up in the database
								If PitchingTeam = 2 And temps(4) = "?" Then
									tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & CStr(io) & "]")
									If tempelement.GetAttribute("throws").Trim = "L" Then temps(4) = "R"
									If tempelement.GetAttribute("throws").Trim = "R" Then temps(4) = "L"
								End If

								' p and BattingTeam keep their previous values when slot 4 matches
								' none of these cases.
								If PitchingTeam = 1 Then
									Select Case temps(4)
										Case "L", "LHP"
											p = 1
										Case "R", "RHP"
											p = 2
									End Select
								Else
									Select Case temps(4)
										Case "L", "LHB"
											BattingTeam = 1
										Case "R", "RHB"
											BattingTeam = 2
									End Select
								End If

								' The numeric code in slot 131 chooses which columns get one
								' added. For example, code 21 adds to columns 5, 1 and 2, while
								' codes 0, 1, 4–7, 10, 12, 13, 17 and 24 add nothing. Some codes
								' tally only on pass 2.
								Select Case Val(temps(131))
									Case 0, 1
									Case 2
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
									Case 3
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If

										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 9) = TeamFieldBatAssisted(z, p, 9) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 9) = TeamFieldBatUnassisted(z1, BattingTeam, 9) + 1
										End If
									Case 4, 5, 6, 7
									Case 8
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 20) = TeamFieldBatUnassisted(z1, BattingTeam, 20) + 1
										End If
									Case 9
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 13) = TeamFieldBatUnassisted(z1, BattingTeam, 13) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldUnassisted(z1, 2, 12) = TeamFieldUnassisted(z1, 2, 12) + 1
										End If
									Case 10
									Case 11
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 14) = TeamFieldBatUnassisted(z1, BattingTeam, 14) + 1
										End If
									Case 12, 13
									Case 14
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 8) = TeamFieldBatAssisted(z, p, 8) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 8) = TeamFieldBatUnassisted(z1, BattingTeam, 8) + 1
										End If
									Case 15
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 8) = TeamFieldBatAssisted(z, p, 8) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 8) = TeamFieldBatUnassisted(z1, BattingTeam, 8) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 17) = TeamFieldBatAssisted(z, p, 17) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 11) = TeamFieldBatUnassisted(z1, BattingTeam, 11) + 1
										End If

									Case 16
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 10) = TeamFieldBatAssisted(z, p, 10) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 10) = TeamFieldBatUnassisted(z1, BattingTeam, 10) + 1
										End If
									Case 17
									Case 18
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
									Case 19
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
									Case 20
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 1) = TeamFieldBatAssisted(z, p, 1) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 1) = TeamFieldBatUnassisted(z1, BattingTeam, 1) + 1
										End If
									Case 21
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 1) = TeamFieldBatAssisted(z, p, 1) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 1) = TeamFieldBatUnassisted(z1, BattingTeam, 1) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 2) = TeamFieldBatAssisted(z, p, 2) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 2) = TeamFieldBatUnassisted(z1, BattingTeam, 2) + 1
										End If
									Case 22
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 1) = TeamFieldBatAssisted(z, p, 1) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 1) = TeamFieldBatUnassisted(z1, BattingTeam, 1) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 3) = TeamFieldBatAssisted(z, p, 3) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 3) = TeamFieldBatUnassisted(z1, BattingTeam, 3) + 1
										End If
									Case 23
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 1) = TeamFieldBatAssisted(z, p, 1) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 1) = TeamFieldBatUnassisted(z1, BattingTeam, 1) + 1
										End If
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 4) = TeamFieldBatAssisted(z, p, 4) + 1
										Else
											TeamFieldBatUnassisted(z1, BattingTeam, 4) = TeamFieldBatUnassisted(z1, BattingTeam, 4) + 1
										End If
									Case 24
								End Select

								'go to game-specific BG section

								If PitchingTeam = 1 Then
									' A "T" in slot 136 or 137 takes one back off column 5. For
									' example, code 2 with slot 136 = "T" leaves column 5
									' unchanged overall.
									If temps(136) = "T" Or temps(137) = "T" Then
										TeamFieldBatAssisted(z, p, 5) = TeamFieldBatAssisted(z, p, 5) - 1
									End If
									If temps(140) <> "0" Then
										' CDbl(slot 140) is stored into an Integer element, so the
										' value is rounded on assignment.
										TeamFieldBatAssisted(z, p, 7) = TeamFieldBatAssisted(z, p, 7) + CDbl(temps(140))
									End If
									If temps(139) = "T" And temps(144) = "G" Then
										TeamFieldBatAssisted(z, p, 16) = TeamFieldBatAssisted(z, p, 16) + 1
									End If
									If temps(136) = "T" Then
										TeamFieldBatAssisted(z, p, 11) = TeamFieldBatAssisted(z, p, 11) + 1
									End If
									If temps(137) = "T" Then
										TeamFieldBatAssisted(z, p, 12) = TeamFieldBatAssisted(z, p, 12) + 1
									End If
								Else
									If temps(136) = "T" Or temps(137) = "T" Then
										TeamFieldBatUnassisted(z1, BattingTeam, 5) = TeamFieldBatUnassisted(z1, BattingTeam, 5) - 1
									End If
									If temps(140) <> "0" Then
										TeamFieldBatUnassisted(z1, BattingTeam, 7) = TeamFieldBatUnassisted(z1, BattingTeam, 7) + CDbl(temps(140))
									End If
									If temps(139) = "T" And temps(144) = "G" Then
										TeamFieldBatUnassisted(z1, BattingTeam, 18) = TeamFieldBatUnassisted(z1, BattingTeam, 18) + 1
									End If
								End If


								'end BG section
								Select Case temps(144)
									Case "G"
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 62) = TeamFieldBatAssisted(z, p, 62) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 72) = TeamFieldBatUnassisted(z1, BattingTeam, 72) + 1
										End If
									Case "L"
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 63) = TeamFieldBatAssisted(z, p, 63) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 73) = TeamFieldBatUnassisted(z1, BattingTeam, 73) + 1
										End If
									Case "P"
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 64) = TeamFieldBatAssisted(z, p, 64) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 74) = TeamFieldBatUnassisted(z1, BattingTeam, 74) + 1
										End If
									Case "F"
										If PitchingTeam = 1 Then
											TeamFieldBatAssisted(z, p, 65) = TeamFieldBatAssisted(z, p, 65) + 1
										End If
										If PitchingTeam = 2 Then
											TeamFieldBatUnassisted(z1, BattingTeam, 75) = TeamFieldBatUnassisted(z1, BattingTeam, 75) + 1
										End If
								End Select
							End If

						Next
					End If
					' Runs on both passes whether or not a player matched, and always uses split
					' 3. Slots 164–166, 167–169 and 170–172 each hold up to three "T" flags, so
					' one record can add up to 3 to a column.
					For io = 1 To 3
						If temps(163 + io) = "T" Then
							If PitchingTeam = 1 Then
								TeamFieldBatAssisted(z, 3, 13) = TeamFieldBatAssisted(z, 3, 13) + 1
							Else
								TeamFieldBatUnassisted(z1, 3, 15) = TeamFieldBatUnassisted(z1, 3, 15) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldUnassisted(z1, 2, 9) = TeamFieldUnassisted(z1, 2, 9) + 1
							End If
						End If

						If temps(166 + io) = "T" Then
							If PitchingTeam = 1 Then
								TeamFieldBatAssisted(z, 3, 14) = TeamFieldBatAssisted(z, 3, 14) + 1
							Else
								TeamFieldBatUnassisted(z1, 3, 16) = TeamFieldBatUnassisted(z1, 3, 16) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldUnassisted(z1, 2, 10) = TeamFieldUnassisted(z1, 2, 10) + 1
							End If
						End If
						If temps(169 + io) = "T" Then
							If PitchingTeam = 2 Then
								TeamFieldBatUnassisted(z1, 3, 11) = TeamFieldBatUnassisted(z1, 3, 11) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldUnassisted(z1, 2, 39) = TeamFieldUnassisted(z1, 2, 39) + 1
							End If
						End If
					Next io

					' Slots 173–176 are scanned. A "4" or "6" adds to extra columns on pass 2,
					' while a "5" adds only to column 6.
					For io = 0 To 3
						If temps(173 + io) = "4" Or temps(173 + io) = "6" Then
							slot = 173 + io
							temp = temp
							If PitchingTeam = 1 Then
								TeamFieldBatAssisted(z, 3, 6) = TeamFieldBatAssisted(z, 3, 6) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldBatUnassisted(z1, 3, 6) = TeamFieldBatUnassisted(z1, 3, 6) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldBatUnassisted(z1, 3, 12) = TeamFieldBatUnassisted(z1, 3, 12) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldUnassisted(z1, 2, 13) = TeamFieldUnassisted(z1, 2, 13) + 1
							End If
						End If
						If temps(173 + io) = "5" Then
							slot = 173 + io
							If PitchingTeam = 1 Then
								TeamFieldBatAssisted(z, 3, 6) = TeamFieldBatAssisted(z, 3, 6) + 1
							End If
							If PitchingTeam = 2 Then
								TeamFieldBatUnassisted(z1, 3, 6) = TeamFieldBatUnassisted(z1, 3, 6) + 1
							End If
						End If
					Next

					' On pass 2 of the same record, move already equals slot 180, so markers set
					' on pass 1 survive.
					If temps(180) <> move Then
						pkoffs(0) = 0
						pkoffs(1) = 0
					End If


					' Only bttemp(1) is ever assigned. It keeps the last matching player index, or
					' its earlier value when slot 134 matches no player.
					For io = 1 To PlayerLast
						If temps(134) = PlayerList(io) Then bttemp(1) = CShort(io)
					Next

					' When slot 190 is 1, the side chosen by slot 189 is tallied once per run of
					' equal slot 180 values: column 15, columns 17 and 19 of split 3, and columns
					' 1 and 2 for all nine positions. The marker set on pass 1 stops pass 2 from
					' repeating this, unless bttemp(1) is 0.
					If CDbl(temps(190)) = 1 Then
						If CDbl(temps(189)) = 0 Then
							If pkoffs(1) = 0 Then
								pkoffs(1) = bttemp(1)
								TeamFieldBatAssisted(z, p, 15) = TeamFieldBatAssisted(z, p, 15) + 1
								TeamFieldBatUnassisted(z1, 3, 17) = TeamFieldBatUnassisted(z1, 3, 17) + 1
								TeamFieldBatUnassisted(z1, 3, 19) = TeamFieldBatUnassisted(z1, 3, 19) + 1
								For ts = 1 To 9
									TeamFieldUnassisted(z1, ts, 1) = TeamFieldUnassisted(z1, ts, 1) + 1
									TeamFieldUnassisted(z1, ts, 2) = TeamFieldUnassisted(z1, ts, 2) + 1
								Next
							End If
						ElseIf CDbl(temps(189)) = 1 Then
							If pkoffs(0) = 0 Then
								pkoffs(0) = bttemp(1)
								TeamFieldBatAssisted(z, p, 15) = TeamFieldBatAssisted(z, p, 15) + 1
								TeamFieldBatUnassisted(z1, 3, 17) = TeamFieldBatUnassisted(z1, 3, 17) + 1
								TeamFieldBatUnassisted(z1, 3, 19) = TeamFieldBatUnassisted(z1, 3, 19) + 1
							For ts = 1 To 9
								TeamFieldUnassisted(z1, ts, 1) = TeamFieldUnassisted(z1, ts, 1) + 1
								TeamFieldUnassisted(z1, ts, 2) = TeamFieldUnassisted(z1, ts, 2) + 1
							Next
							End If
						End If
					End If

					' Team fielding counts below apply only on pass 2, to team z1.
					If PitchingTeam = 2 Then
					'***ERRORS TEAM FIELDING
					For io = 1 To 3
						' Slots 181–183 hold positions. A position of 7 or more that equals slot
						' 184 is counted only when the next slot holds a different nonzero value.
						' For example, 181 = "8" and 184 = "8" counts only if 182 is nonzero and
						' not "8".
						If temps(180 + io) <> "0" Then
							If Val(temps(180 + io)) >= 7 Then
								If temps(180 + io) = temps(184) Then
									If temps(181 + io) <> "0" And temps(181 + io) <> temps(184) Then
										TeamFieldUnassisted(z1, Val(temps(180 + io)), 4) = TeamFieldUnassisted(z1, Val(temps(180 + io)), 4) + 1
									End If
								Else
									TeamFieldUnassisted(z1, Val(temps(180 + io)), 4) = TeamFieldUnassisted(z1, Val(temps(180 + io)), 4) + 1
								End If
							Else
								TeamFieldUnassisted(z1, Val(temps(180 + io)), 4) = TeamFieldUnassisted(z1, Val(temps(180 + io)), 4) + 1
							End If

							'***TEAM PASSED BALLS/ASSISTS FIELDING
							For ts = 1 To 9
								If ts = 1 And (bttemp(ts) = pkoffs(0) Or bttemp(ts) = pkoffs(1)) Then TeamFieldBatUnassisted(z1, BattingTeam, 27) = TeamFieldBatUnassisted(z1, BattingTeam, 27) + 1
								TeamFieldErrors(z1, ts) += 1
							Next ts
							If PitchingTeam = 2 Then TeamFieldBatUnassisted(z1, 3, 0) = TeamFieldBatUnassisted(z1, 3, 0) + 1
						End If
					Next io

					'***DBLPLAYS
					For io = 1 To 5
						If temps(183 + io) <> "0" Then
							If Val(temps(183 + io)) >= 7 Then
								If temps(181) = (temps(183 + io)) Then
									If temps(182) <> "0" And temps(182) <> temps(183 + io) Then TeamFieldUnassisted(z1, Val(temps(183 + io)), 5) = TeamFieldUnassisted(z1, Val(temps(183 + io)), 5) + 1
								Else
									TeamFieldUnassisted(z1, Val(temps(183 + io)), 5) = TeamFieldUnassisted(z1, Val(temps(183 + io)), 5) + 1
								End If
							Else
								TeamFieldUnassisted(z1, Val(temps(183 + io)), 5) = TeamFieldUnassisted(z1, Val(temps(183 + io)), 5) + 1
							End If
						End If
					Next io

					For io = 1 To 3
						If temps(192 + io) <> "0" Then
							TeamFieldUnassisted(z1, CInt(temps(192 + io)), 6) = TeamFieldUnassisted(z1, CInt(temps(192 + io)), 6) + 1
						End If
					Next io

					' Each position 1–9 is counted at most once per record, even if it appears in
					' several of slots 181–188. Exit For leaves only the inner loop.
					If temps(139) = "T" Then
						For ts = 1 To 9
							For io = 1 To 8
								If CDbl(temps(180 + io)) = ts Then
									TeamFieldUnassisted(z1, ts, 7) = TeamFieldUnassisted(z1, ts, 7) + 1
									Exit For
								End If
							Next io
						Next ts
					End If

					' A "T" in slot 148 adds to column 8 for both positions 1 and 2.
					If temps(148) = "T" Then
						TeamFieldUnassisted(z1, 2, 8) = TeamFieldUnassisted(z1, 2, 8) + 1
						TeamFieldUnassisted(z1, 1, 8) = TeamFieldUnassisted(z1, 1, 8) + 1
					End If
					End If

					' move takes this record's slot 180 unless it currently holds the literal
					' "RETRO GAME ID", in which case it is kept.
					If move = "Start" Or move <> "RETRO GAME ID" Then move = temps(180)
				Loop Until PitchingTeam = 2
			End If
		Loop
        FileClose(SSNum)

		ProgressBar2.Value = 1

		'#######################################################################################################

		'STARTU the nonsense of putting stuff into BBStats

		For p = 1 To 80
			For ts = 1 To 9
				TeamFieldUnassisted(p, ts, 3) += TeamFieldErrors(p, ts)
			Next
		Next

		' Column 31 of splits 1 and 2 is cleared, then set to the sum of columns 5, 8, 10, 76 and
		' 77. For example, 10 + 2 + 1 + 0 + 0 gives 13. Split 3 gets this column through the
		' addition at 609.
		For p = 1 To 80
			For ts = 1 To 2
				TeamFieldBatUnassisted(p, ts, 31) = 0

				TeamFieldBatUnassisted(p, ts, 31) = TeamFieldBatUnassisted(p, ts, 31) + (TeamFieldBatUnassisted(p, ts, 5) + TeamFieldBatUnassisted(p, ts, 8) + TeamFieldBatUnassisted(p, ts, 10) + TeamFieldBatUnassisted(p, ts, 76) + TeamFieldBatUnassisted(p, ts, 77))
			Next
		Next

		' For each team, splits 1 and 2 are added into split 3 on top of the tallies made there
		' directly, and each split is written as 81 tilde-terminated values. Split 3 is written
		' only after both additions. For example, column 5 with 4 and 3 and nothing direct becomes
		' 7.
		For i = 1 To 80
			For io = 1 To 2
				cs = ""
				tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/STATS/PITCH[" & io & "]")

				For ts = 0 To 80
					TeamFieldBatUnassisted(i, 3, ts) = TeamFieldBatUnassisted(i, 3, ts) + TeamFieldBatUnassisted(i, io, ts)
					cs = cs & TeamFieldBatUnassisted(i, io, ts).ToString & "~"
				Next
				tempelement.InnerText = cs
			Next
			cs = ""
			Dim tempelement2 As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/STATS/PITCH[" & 3 & "]")
			For ts = 0 To 80
				cs = cs & TeamFieldBatUnassisted(i, 3, ts).ToString & "~"
			Next
			tempelement2.InnerText = cs

			For io = 1 To 2
				cs = ""
				tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/STATS/HIT[" & io & "]")
				For ts = 0 To 80
					TeamFieldBatAssisted(i, 3, ts) = TeamFieldBatAssisted(i, 3, ts) + TeamFieldBatAssisted(i, io, ts)
					cs = cs & TeamFieldBatAssisted(i, io, ts).ToString & "~"
				Next
				tempelement.InnerText = cs
			Next
			cs = ""
			Dim tempelement3 As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/STATS/HIT[" & 3 & "]")
			For ts = 0 To 80
				cs = cs & TeamFieldBatAssisted(i, 3, ts).ToString & "~"
			Next
			tempelement3.InnerText = cs

			' FIELD 1–9 are written per position, and their sum builds FIELD 10. Row 10 may
			' already hold direct tallies, which are kept.
			For io = 1 To 9
				cs = ""
				tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/STATS/FIELD[" & io & "]")
				For ts = 0 To 80
					TeamFieldUnassisted(i, 10, ts) = TeamFieldUnassisted(i, 10, ts) + TeamFieldUnassisted(i, io, ts)
					cs = cs & TeamFieldUnassisted(i, io, ts).ToString & "~"
				Next
				tempelement.InnerText = cs
			Next
			cs = ""
			Dim tempelement4 As XmlElement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & CStr(i) & "]/STATS/FIELD[" & 10 & "]")
			For ts = 0 To 80
				cs = cs & TeamFieldUnassisted(i, 10, ts).ToString & "~"
			Next
			tempelement4.InnerText = cs
		Next

		' Teams 1–40 are summed into row 0 and written to STATS[1], and teams 41–80 to STATS[2].
		' Row 0 is zeroed after each group so the second group starts clean.
		For Seasons = 1 To 2
			For i = ((Seasons - 1) * 40) + 1 To Seasons * 40
				For io = 1 To 3
					For ts = 0 To 80
						TeamFieldBatUnassisted(0, io, ts) = TeamFieldBatUnassisted(0, io, ts) + TeamFieldBatUnassisted(i, io, ts)
					Next ts
				Next io
				For io = 1 To 3
					For ts = 0 To 80
						TeamFieldBatAssisted(0, io, ts) = TeamFieldBatAssisted(0, io, ts) + TeamFieldBatAssisted(i, io, ts)
					Next
				Next

				For io = 1 To 10
					For ts = 0 To 80
						TeamFieldUnassisted(0, io, ts) = TeamFieldUnassisted(0, io, ts) + TeamFieldUnassisted(i, io, ts)
					Next
				Next
			Next i

			For io = 1 To 3
				cs = ""
				tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & CStr(Seasons) & "]/PITCH[" & io & "]")
				For ts = 0 To 80
					cs = cs & TeamFieldBatUnassisted(0, io, ts).ToString & "~"
				Next
				tempelement.InnerText = cs
			Next

			For io = 1 To 3
				cs = ""
				tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & CStr(Seasons) & "]/HIT[" & io & "]")
				For ts = 0 To 80
					cs = cs & TeamFieldBatAssisted(0, io, ts).ToString & "~"
				Next
				tempelement.InnerText = cs
			Next

			For io = 1 To 10
				cs = ""
				tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & CStr(Seasons) & "]/FIELD[" & io & "]")
				For ts = 0 To 80
					cs = cs & TeamFieldUnassisted(0, io, ts).ToString & "~"
				Next
				tempelement.InnerText = cs
			Next

			For io = 1 To 3
				For ts = 0 To 80
					TeamFieldBatUnassisted(0, io, ts) = 0
					TeamFieldBatAssisted(0, io, ts) = 0
				Next ts
			Next
			For io = 1 To 10
				For ts = 0 To 80
					TeamFieldUnassisted(0, io, ts) = 0
				Next ts
			Next io
		Next Seasons

		'#################

		For io = 1 To 3
			For ts = 0 To 80
				TeamFieldBatUnassisted(0, io, ts) = 0
			Next ts
		Next io
		For io = 1 To 3
			For ts = 0 To 80
				TeamFieldBatAssisted(0, io, ts) = 0
			Next ts
		Next
		For io = 1 To 10
			For ts = 0 To 80
				TeamFieldUnassisted(0, io, ts) = 0
			Next ts
		Next io

		'#################

		For i = 1 To 80
			For io = 1 To 3
				For ts = 0 To 80
					TeamFieldBatUnassisted(0, io, ts) = TeamFieldBatUnassisted(0, io, ts) + TeamFieldBatUnassisted(i, io, ts)
				Next ts
			Next io
			For io = 1 To 3
				For ts = 0 To 80
					TeamFieldBatAssisted(0, io, ts) = TeamFieldBatAssisted(0, io, ts) + TeamFieldBatAssisted(i, io, ts)
				Next ts
			Next io
			For io = 1 To 10
				For ts = 0 To 80
					TeamFieldUnassisted(0, io, ts) = TeamFieldUnassisted(0, io, ts) + TeamFieldUnassisted(i, io, ts)
				Next ts
			Next io
		Next i

		For io = 1 To 3
			cs = ""
			tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & CStr(3) & "]/PITCH[" & io & "]")
			For ts = 0 To 80
				cs = cs & TeamFieldBatUnassisted(0, io, ts).ToString & "~"
			Next
			tempelement.InnerText = cs
		Next

		For io = 1 To 3
			cs = ""
			tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & CStr(3) & "]/HIT[" & io & "]")
			For ts = 0 To 80
				cs = cs & TeamFieldBatAssisted(0, io, ts).ToString & "~"
			Next
			tempelement.InnerText = cs
		Next

		For io = 1 To 10
			cs = ""
			tempelement = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/STATS[" & CStr(3) & "]/FIELD[" & io & "]")
			For ts = 0 To 80
				cs = cs & TeamFieldUnassisted(0, io, ts).ToString & "~"
			Next
			tempelement.InnerText = cs
		Next

		'ENDU

		'***************

		SaveBBFile(xmlBB, BBFile)

        FileClose(SSNum)

        txtNameless.Text += "Completed putting 80 records" & vbCrLf

        '#################
        Me.ProgressBar1.Value = 0
        Me.ProgressBar2.Value = 0
    End Sub

End Class
