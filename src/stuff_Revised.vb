' Builds a sortable HTML table of batting splits against left- and right-handed pitching for the
' chosen teams, shows the markup in a text box and renders it in a web browser control. The
' routine reads the shared league document xmlBB and fills a flat integer array for each player
' through GetStat. It then derives hits, total bases and rate stats from fixed slots in that
' array, where each vs-right figure sits 100 slots above the matching vs-left one. Check boxes
' choose where players come from and how rows are filtered, and LRT picks one of three layouts.
' The finished page is written to tmp.htm beside the executable and loaded into the browser.
Imports System.Xml

Partial Module stuff

	''' <summary>
	''' With LRT set to "L" or "R", each player gets one row for that side; with "LRT", each player
	''' gets a vsL row, a vsR row and a shaded total row. Any other LRT value produces a page with
	''' only the header row, because the row Select Case has no Case Else. Tm is read at indices 1
	''' to 80, one flag per team. chk2 switches the player source, chk keeps players for whom
	''' FindPos returns nonzero, and chk3 adds a minimum-playing-time filter.
	''' </summary>
	Public Sub SpecStatsHTMLHitSplits(ByVal pb As ToolStripProgressBar, ByVal tb As TextBox, ByVal wb As WebBrowser, ByVal chk As CheckBox, ByVal chk2 As CheckBox, ByVal chk3 As CheckBox, ByVal Tm() As Boolean, ByVal LRT As String)
		Dim x As Short
		Dim y As Short
		Dim nodelist1 As XmlNodeList
		Dim e As XmlElement
		Dim e2 As XmlElement

		Dim PlayerCounter As Short
		Dim PlayerNo As Short
		Dim Element As Short
		Dim t1PerGameGame As Single
		Dim intermed As String = ""
		Dim footer As String
		Dim header As String
		Dim PlayerName As String = ""
		Dim vbar As String = ""
		Dim p(50) As Integer
		Dim pi(50) As Integer
		Dim tmp As Boolean = False
		Dim ff As Short
		' Arrays declared with an upper bound of 400 hold 401 elements (0 to 400), which is why
		' the copies below pass 401.
		Dim stat1(400) As Integer
		Dim pc1(400) As Integer
		Dim w1(400) As Integer
		Dim pcr(400) As Integer
		Dim stat(400) As Integer
		Dim numloops As Integer = 0
		Dim dblTmp As Single = 0
		Dim PlayerNo3 As Integer = 0
		' Indexed by team number 1 to 80, so slot 0 stays unused; holds each team's games count
		' for the chk3 threshold.
		Dim numgames(80) As Integer
		Dim PlayerLast2 As Integer = 0

		' The file number is reserved once here and reused by every write attempt at the end.
		ff = FreeFile()
		GetStat(True, TeamCurrentRecord, pcr, stat, "")

		'header
		header = "<HTML>" & vbCrLf & _
		 "<TITLE>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & "</TITLE>" & vbCrLf & _
		 "<HEAD><link rel=""stylesheet"" title=""RENMEFEN BB StyleSheet"" type=""text/css"" href=""BBStyleSheetStats.CSS"">" & vbCrLf & _
		 "<script src='sorttable.js'></script></HEAD>" & vbCrLf
		'footer
		footer = "</BODY>" & vbCrLf & "</HTML>" & vbCrLf

		' Runs for all 80 teams, whether or not Tm selects them, so every threshold is ready
		' before any row is built.
		For x = 1 To 80
			Application.DoEvents()
			e = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & x & "]/STATS"), XmlElement)
			' Takes entry 71 from the team's stats text through TildaParser; Val turns a blank or
			' non-numeric result into 0, and a team with 0 games passes any chk3 threshold.
			numgames(x) = Val(TildaParser(e.InnerText.Trim, 400, 71))
		Next

		header &= "<BODY>"
		' Only the heading text differs by split; an unrecognised LRT adds no H4 heading at all.
		Select Case LRT
			Case "L"
				intermed &= "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Hitting Splits (vs LHP)</H4>" & vbCrLf
			Case "R"
				intermed &= "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Hitting Splits (vs RHP)</H4>" & vbCrLf
			Case "LRT"
				intermed &= "<H4>" & xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim & " " & xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim & " Hitting Splits</H4>" & vbCrLf
		End Select
		intermed &= "<p>" & vbCrLf
		' The team loop below sets the bar to the team number, so after team 80 the bar stands at
		' 80 of 200, or 40 percent.
		pb.Maximum = 200
		intermed &= "<table class='sortable' width='95%'>" & vbCrLf

		'Actual team roster data below
		intermed &= "<thead>" & vbCrLf
		intermed &= "<tr>" & vbCrLf
		' Both branches emit the same 26 column titles in the same order; "L" and "R" build them
		' through Th, while "LRT" and any other value write the TH tags directly.
		Select Case LRT
			Case "L", "R"
				intermed &= Th("Player", 3, 0)
				intermed &= Th("Team", 0, 0)
				intermed &= Th("Splits", 0, 0)
				intermed &= Th("G", 0, 0)
				intermed &= Th("GS", 0, 0)
				intermed &= Th("AB", 0, 0)
				intermed &= Th("R", 0, 0)
				intermed &= Th("H", 0, 0)
				intermed &= Th("TB", 0, 0)
				intermed &= Th("DO", 0, 0)
				intermed &= Th("TR", 0, 0)
				intermed &= Th("HR", 0, 0)
				intermed &= Th("RBI", 0, 0)
				intermed &= Th("BB", 0, 0)
				intermed &= Th("IBB", 0, 0)
				intermed &= Th("HBP", 0, 0)
				intermed &= Th("SH", 0, 0)
				intermed &= Th("SF", 0, 0)
				intermed &= Th("GDP", 0, 0)
				intermed &= Th("SB", 0, 0)
				intermed &= Th("CS", 0, 0)
				intermed &= Th("LOB", 0, 0)
				intermed &= Th("Avg", 0, 0)
				intermed &= Th("OBP", 0, 0)
				intermed &= Th("SLG", 0, 0)
				intermed &= Th("OPS", 0, 0)
				intermed &= "</tr>" & vbCrLf
				intermed &= "</thead>" & vbCrLf
			Case Else
				intermed &= "<TH colspan=""3"">Player</TH>" & vbCrLf
				intermed &= "<TH>Team</TH>" & vbCrLf
				intermed &= "<TH>Splits</TH>" & vbCrLf
				intermed &= "<TH>G</TH>" & vbCrLf
				intermed &= "<TH>GS</TH>" & vbCrLf
				intermed &= "<TH>AB</TH>" & vbCrLf
				intermed &= "<TH>R</TH>" & vbCrLf
				intermed &= "<TH>H</TH>" & vbCrLf
				intermed &= "<TH>TB</TH>" & vbCrLf
				intermed &= "<TH>DO</TH>" & vbCrLf
				intermed &= "<TH>TR</TH>" & vbCrLf
				intermed &= "<TH>HR</TH>" & vbCrLf
				intermed &= "<TH>RBI</TH>" & vbCrLf
				intermed &= "<TH>BB</TH>" & vbCrLf
				intermed &= "<TH>IBB</TH>" & vbCrLf
				intermed &= "<TH>HBP</TH>" & vbCrLf
				intermed &= "<TH>SH</TH>" & vbCrLf
				intermed &= "<TH>SF</TH>" & vbCrLf
				intermed &= "<TH>GDP</TH>" & vbCrLf
				intermed &= "<TH>SB</TH>" & vbCrLf
				intermed &= "<TH>CS</TH>" & vbCrLf
				intermed &= "<TH>LOB</TH>" & vbCrLf
				intermed &= "<TH>Avg</TH>" & vbCrLf
				intermed &= "<TH>OBP</TH>" & vbCrLf
				intermed &= "<TH>SLG</TH>" & vbCrLf
				intermed &= "<TH>OPS</TH>" & vbCrLf
				intermed &= "</tr>" & vbCrLf
				intermed &= "</thead>" & vbCrLf
		End Select

		'If the user want to display the whole stats group or only the players that have
		'appeared in at least one game
		If chk2.Checked Then
			' With chk2 checked, y runs over the global player stats records up to PlayerLast
			' rather than over a roster.
			PlayerLast2 = PlayerLast
		Else
			' Without chk2, y walks roster positions 1 to 80 of the current team.
			PlayerLast2 = 80
		End If



		'for every team in the league
		For x = 1 To 80
			' The bar tracks every team index, including teams that Tm skips.
			pb.Value = x
			If Tm(x) Then	'see if we want this team
				' PlayerNo 0 marks "no player here" and skips all work for that y.
				For y = 1 To PlayerLast2
					Application.DoEvents()
					If chk2.Checked Then
						' A player is taken for this team only if his stats record holds a child
						' element named by the team's initials. A player whose record has elements
						' for two teams is therefore listed once under each.
						e = CType(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & y & "]/" & TeamInitials(x)), XmlElement)
						If Not e Is Nothing Then
							PlayerNo = y
						Else
							PlayerNo = 0
						End If
					Else
						' Val of the roster entry gives the player number; an empty entry yields 0
						' and is skipped.
						PlayerNo = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & y & "]").InnerText.Trim)
					End If
					If PlayerNo <> 0 Then
						PlayerName = ExtractLastName(PlayerNo)
						' GetStat fills stat1 and pc1 in place for this player and team; w1 then
						' takes one of them whole.
						GetStat(False, PlayerNo, stat1, pc1, TeamInitials(x))

						'Create a new array to use in computing stats.  As of Jan 1, 2003, all
						'players who appeared in at least a game will be displayed on the list.  If the user has set the
						'"display the full stat group on the list rather that just the players that played", the first
						'array will be used, otherwise, the second array will be used to weed out the players
						'that have no record on the stats, thus the program won't try to compute stats for them and
						'pre-empt a division by zero error.
						If chk2.Checked Then
							' chk2 on uses pc1 and chk2 off uses stat1. Either way, w1 is the
							' single array that the filter and every cell below read from.
							Array.Copy(pc1, w1, 401)
						Else
							Array.Copy(stat1, w1, 401)
						End If

						' Three tests must all hold. First, slots 40 and 140 together must be
						' nonzero. Second, because And binds tighter than Or, the FindPos part
						' passes when FindPos returns 0 or when chk is checked. Third, with chk3
						' checked, the twelve vs-left and vs-right slots summed here must reach
						' 3.1 times the team's games. For example, 162 games gives 502.2, so an
						' integer sum of 503 or more passes.
						If (w1(40) + w1(140)) <> 0 And (FindPos(PlayerNo, "1") = 0 Or FindPos(PlayerNo, "1") <> 0 And chk.Checked = True) AndAlso (chk3.Checked = False Or (chk3.Checked = True And w1(80) + w1(180) + w1(44) + w1(144) + w1(30) + w1(130) + w1(45) + w1(145) + w1(36) + w1(136) + w1(60) + w1(160) >= numgames(x) * 3.1)) Then
					' Each split reads the same slot numbers, offset by 0 for vs-left and 100 for
					' vs-right. A new column must keep that pairing.
					Select Case LRT
					  Case "L"
					 intermed &= "  <TR>"
						intermed &= TdLeft(ExtractLastName(PlayerNo) & ", " & ExtractFirstName(PlayerNo), 3, 0, "left")	'print the name
						intermed &= TdLeft(TeamInitials(x), 0, 0, "center")	'print the team
						' The cells follow the header order. AB is slot 40 minus slots 44, 45, 60
						' and 36: with 100, 10, 2, 3 and 1, AB is 84. H sums slots 11-19, 23, 25,
						' 27-29, 37-39 and 47-49. TB weights those same slots by 1, 2, 3 and 4,
						' matching the DO, TR and HR groups. So 10 in the first group, 3 doubles,
						' 1 triple and 2 homers give H 16 and TB 27.
						intermed &= Td("vsL", 0)
						'G
						intermed &= "<TD>" & w1(71).ToString & "</TD>"
						'GS
						intermed &= "<TD>" & w1(72).ToString & "</TD>"
						'AB
						intermed &= "<TD>" & (w1(40) - w1(44) - w1(45) - w1(60) - w1(36)).ToString & "</TD>"
						'R
						intermed &= "<TD>" & w1(31).ToString & "</TD>"
						'H
						intermed &= "<TD>" & (w1(11) + w1(12) + w1(13) + _
										  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + w1(27) + _
										  w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + w1(49)).ToString & "</TD>"
						'TB
						intermed &= "<TD>" & (w1(11) + w1(12) + w1(13) + _
									 w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + w1(25) * 2 + _
									w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + w1(39) * 3 + _
									w1(47) * 4 + w1(48) * 4 + w1(49) * 4).ToString & "</TD>"
						'DO
						intermed &= "<TD>" & (w1(23) + w1(25) + w1(27) + _
									 w1(28) + w1(29)).ToString & "</TD>"
						'TR
						intermed &= "<TD>" & (w1(37) + w1(38) + w1(39)).ToString & "</TD>"
						'HR
						intermed &= "<TD>" & (w1(47) + w1(48) + w1(49)).ToString & "</TD>"
						'RBI
						intermed &= "<TD>" & w1(50).ToString & "</TD>"
						'BB
						intermed &= "<TD>" & w1(44).ToString & "</TD>"
						'IBB
						intermed &= "<TD>" & w1(30).ToString & "</TD>"
						'HBP
						intermed &= "<TD>" & w1(43).ToString & "</TD>"
						'SH
						intermed &= "<TD>" & w1(45).ToString & "</TD>"
						'SF
						intermed &= "<TD>" & w1(36).ToString & "</TD>"
						'GDP
						intermed &= "<TD>" & w1(60).ToString & "</TD>"
						'SB
						intermed &= "<TD>" & w1(61).ToString & "</TD>"
						'CS
						intermed &= "<TD>" & (w1(26) + w1(32)).ToString & "</TD>"
						'LOB
						intermed &= "<TD>" & w1(34).ToString & "</TD>"
						'AVG
						intermed &= "<TD>" & Format((w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									w1(27) + w1(28) + w1(29) + w1(37) + (w1(38)) + (w1(39)) + w1(47) + w1(48) + _
									w1(49)) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36)), ".000") & "</TD>"
						'OBP
						intermed &= "<TD>" & Format(((w1(44) + w1(43)) + w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									w1(27) + w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + _
								w1(49)) / w1(40), ".000") & "</TD>"
						'slg
						intermed &= "<TD>" & Format((w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + _
									w1(25) * 2 + w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
											w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36)), ".000") & "</TD>"
						'ops
						t1PerGameGame = ((w1(44) + w1(43)) + w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									w1(27) + w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + _
									w1(49)) / w1(40)
						' OPS is OBP plus SLG, rebuilt from the same sums into a Single. With H
						' 16, BB 10, HBP 1, slot 40 at 100, AB 84 and TB 27, OBP is .270 and SLG
						' is .321, so OPS is .592.
						t1PerGameGame += (w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + _
									w1(25) * 2 + w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
											w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36))
						' Integer / Integer gives a Double in Visual Basic, so a zero denominator
						' produces Infinity or NaN rather than an exception. Format then prints
						' that value in place of a rate. The ".000" pattern prints no leading
						' zero, for example .190.
						intermed &= "<TD>" & Format(t1PerGameGame, ".000") & "</TD>"
						intermed &= "  </TR>" & vbCrLf
					' Mirrors the "L" branch slot for slot with 100 added, so slot 40 becomes 140
					' and slot 11 becomes 111.
					Case "R"
					 intermed &= "  <TR>"
						intermed &= TdLeft(ExtractLastName(PlayerNo) & ", " & ExtractFirstName(PlayerNo), 3, 0, "left")	'print the name
						intermed &= TdLeft(TeamInitials(x), 0, 0, "center")	'print the team
						' In the "L" and "R" layouts, G and GS come from slots 71/72 or 171/172 of
						' the matching side.
						intermed &= Td("vsR", 0)
						'G
						intermed &= "<TD>" & w1(171).ToString & "</TD>"
						'GS
						intermed &= "<TD>" & w1(172).ToString & "</TD>"
						'AB
						intermed &= "<TD>" & (w1(140) - w1(144) - w1(145) - w1(160) - w1(136)).ToString & "</TD>"
						'R
						intermed &= "<TD>" & w1(131).ToString & "</TD>"
						'H
						intermed &= "<TD>" & (w1(111) + w1(112) + w1(113) + _
										  w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + w1(127) + _
										  w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + w1(149)).ToString & "</TD>"
						'TB
						intermed &= "<TD>" & (w1(111) + w1(112) + w1(113) + _
									 w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + w1(125) * 2 + _
									w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + w1(139) * 3 + _
									w1(147) * 4 + w1(148) * 4 + w1(149) * 4).ToString & "</TD>"
						'DO
						intermed &= "<TD>" & (w1(123) + w1(125) + w1(127) + _
									 w1(128) + w1(129)).ToString & "</TD>"
						'TR
						intermed &= "<TD>" & (w1(137) + w1(138) + w1(139)).ToString & "</TD>"
						'HR
						intermed &= "<TD>" & (w1(147) + w1(148) + w1(149)).ToString & "</TD>"
						'RBI
						intermed &= "<TD>" & w1(150).ToString & "</TD>"
						'BB
						intermed &= "<TD>" & w1(144).ToString & "</TD>"
						'IBB
						intermed &= "<TD>" & w1(130).ToString & "</TD>"
						'HBP
						intermed &= "<TD>" & w1(143).ToString & "</TD>"
						'SH
						intermed &= "<TD>" & w1(145).ToString & "</TD>"
						'SF
						intermed &= "<TD>" & w1(136).ToString & "</TD>"
						'GDP
						intermed &= "<TD>" & w1(160).ToString & "</TD>"
						'SB
						intermed &= "<TD>" & w1(161).ToString & "</TD>"
						'CS
						intermed &= "<TD>" & (w1(126) + w1(132)).ToString & "</TD>"
						'LOB
						intermed &= "<TD>" & w1(134).ToString & "</TD>"
						'AVG
						intermed &= "<TD>" & Format((w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + _
									w1(127) + w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
									w1(149)) / (w1(140) - w1(144) - w1(145) - w1(160) - w1(136)), ".000") & "</TD>"
						'OBP
						intermed &= "<TD>" & Format(((w1(144) + w1(143)) + w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + _
									w1(127) + w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
								w1(149)) / w1(140), ".000") & "</TD>"
						'slg
						intermed &= "<TD>" & Format((w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + _
									w1(125) * 2 + w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + _
											w1(139) * 3 + w1(147) * 4 + w1(148) * 4 + w1(149) * 4) / (w1(140) - w1(144) - w1(145) - w1(160) - w1(136)), ".000") & "</TD>"
						'ops
						t1PerGameGame = ((w1(144) + w1(143)) + w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + _
									w1(127) + w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
									w1(149)) / w1(140)
						t1PerGameGame += (w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + _
									w1(125) * 2 + w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + _
											w1(139) * 3 + w1(147) * 4 + w1(148) * 4 + w1(149) * 4) / (w1(140) - w1(144) - w1(145) - w1(160) - w1(136))
						intermed &= "<TD>" & Format(t1PerGameGame, ".000") & "</TD>"
						intermed &= "  </TR>" & vbCrLf
					' Emits three rows per player, and only the first row carries the name and
					' team cells.
					Case "LRT"
					 intermed &= "  <TR>"
						' The trailing 3 passed here differs from the 0 used in the single-split
						' layouts, and it is the only change to the name and team cells.
						intermed &= TdLeft(ExtractLastName(PlayerNo) & ", " & ExtractFirstName(PlayerNo), 3, 3, "left")	'print the name
						intermed &= TdLeft(TeamInitials(x), 0, 3, "center")	'print the team
						' The split rows show "-" for G and GS; games appear only in the total
						' row.
						intermed &= Td("vsL", 0)
						intermed &= Td("-", 0)
						intermed &= Td("-", 0)
						'AB
						intermed &= "<TD>" & (w1(40) - w1(44) - w1(45) - w1(60) - w1(36)).ToString & "</TD>"
						'R
						intermed &= "<TD>" & w1(31).ToString & "</TD>"
						'H
						intermed &= "<TD>" & (w1(11) + w1(12) + w1(13) + _
										  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + w1(27) + _
										  w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + w1(49)).ToString & "</TD>"
						'TB
						intermed &= "<TD>" & (w1(11) + w1(12) + w1(13) + _
									 w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + w1(25) * 2 + _
									w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + w1(39) * 3 + _
									w1(47) * 4 + w1(48) * 4 + w1(49) * 4).ToString & "</TD>"
						'DO
						intermed &= "<TD>" & (w1(23) + w1(25) + w1(27) + _
									 w1(28) + w1(29)).ToString & "</TD>"
						'TR
						intermed &= "<TD>" & (w1(37) + w1(38) + w1(39)).ToString & "</TD>"
						'HR
						intermed &= "<TD>" & (w1(47) + w1(48) + w1(49)).ToString & "</TD>"
						'RBI
						intermed &= "<TD>" & w1(50).ToString & "</TD>"
						'BB
						intermed &= "<TD>" & w1(44).ToString & "</TD>"
						'IBB
						intermed &= "<TD>" & w1(30).ToString & "</TD>"
						'HBP
						intermed &= "<TD>" & w1(43).ToString & "</TD>"
						'SH
						intermed &= "<TD>" & w1(45).ToString & "</TD>"
						'SF
						intermed &= "<TD>" & w1(36).ToString & "</TD>"
						'GDP
						intermed &= "<TD>" & w1(60).ToString & "</TD>"
						'SB
						intermed &= "<TD>" & w1(61).ToString & "</TD>"
						'CS
						intermed &= "<TD>" & (w1(26) + w1(32)).ToString & "</TD>"
						'LOB
						intermed &= "<TD>" & w1(34).ToString & "</TD>"
						'AVG
						intermed &= "<TD>" & Format((w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									w1(27) + w1(28) + w1(29) + w1(37) + (w1(38)) + (w1(39)) + w1(47) + w1(48) + _
									w1(49)) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36)), ".000") & "</TD>"
						'OBP
						intermed &= "<TD>" & Format(((w1(44) + w1(43)) + w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									w1(27) + w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + _
								w1(49)) / w1(40), ".000") & "</TD>"
						'slg
						intermed &= "<TD>" & Format((w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + _
									w1(25) * 2 + w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
											w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36)), ".000") & "</TD>"
						'ops
						t1PerGameGame = ((w1(44) + w1(43)) + w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									w1(27) + w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + _
									w1(49)) / w1(40)
						t1PerGameGame += (w1(11) + w1(12) + w1(13) + _
									w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + _
									w1(25) * 2 + w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
											w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36))
						' This OPS uses only the vs-left slots, just like the "L" branch.
						intermed &= "<TD>" & Format(t1PerGameGame, ".000") & "</TD>"
						intermed &= "  </TR>" & vbCrLf
						' The vsR row starts directly at the Splits cell, since the name and team
						' cells were written once on the vsL row.
						intermed &= "  <TR>" & vbCrLf
						' From here the cells repeat the "R" branch formulas, with the same +100
						' slot offset.
						intermed &= Td("vsR", 0)
						intermed &= Td("-", 0)
						intermed &= Td("-", 0)
						'AB
						intermed &= "<TD>" & (w1(140) - w1(144) - w1(145) - w1(160) - w1(136)).ToString & "</TD>"
						'R
						intermed &= "<TD>" & w1(131).ToString & "</TD>"
						'H
						intermed &= "<TD>" & (w1(111) + w1(112) + w1(113) + _
										  w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + w1(127) + _
										  w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + w1(149)).ToString & "</TD>"
						'TB
						intermed &= "<TD>" & (w1(111) + w1(112) + w1(113) + _
									 w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + w1(125) * 2 + _
									w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + w1(139) * 3 + _
									w1(147) * 4 + w1(148) * 4 + w1(149) * 4).ToString & "</TD>"
						'DO
						intermed &= "<TD>" & (w1(123) + w1(125) + w1(127) + _
									 w1(128) + w1(129)).ToString & "</TD>"
						'TR
						intermed &= "<TD>" & (w1(137) + w1(138) + w1(139)).ToString & "</TD>"
						'HR
						intermed &= "<TD>" & (w1(147) + w1(148) + w1(149)).ToString & "</TD>"
						'RBI
						intermed &= "<TD>" & w1(150).ToString & "</TD>"
						'BB
						intermed &= "<TD>" & w1(144).ToString & "</TD>"
						'IBB
						intermed &= "<TD>" & w1(130).ToString & "</TD>"
						'HBP
						intermed &= "<TD>" & w1(143).ToString & "</TD>"
						'SH
						intermed &= "<TD>" & w1(145).ToString & "</TD>"
						'SF
						intermed &= "<TD>" & w1(136).ToString & "</TD>"
						'GDP
						intermed &= "<TD>" & w1(160).ToString & "</TD>"
						'SB
						intermed &= "<TD>" & w1(161).ToString & "</TD>"
						'CS
						intermed &= "<TD>" & (w1(126) + w1(132)).ToString & "</TD>"
						'LOB
						intermed &= "<TD>" & w1(134).ToString & "</TD>"
						'AVG
						intermed &= "<TD>" & Format((w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + _
									w1(127) + w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
									w1(149)) / (w1(140) - w1(144) - w1(145) - w1(160) - w1(136)), ".000") & "</TD>"
						'OBP
						intermed &= "<TD>" & Format(((w1(144) + w1(143)) + w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + _
									w1(127) + w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
								w1(149)) / w1(140), ".000") & "</TD>"
						'slg
						intermed &= "<TD>" & Format((w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + _
									w1(125) * 2 + w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + _
											w1(139) * 3 + w1(147) * 4 + w1(148) * 4 + w1(149) * 4) / (w1(140) - w1(144) - w1(145) - w1(160) - w1(136)), ".000") & "</TD>"
						'ops
						t1PerGameGame = ((w1(144) + w1(143)) + w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + _
									w1(127) + w1(128) + w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
									w1(149)) / w1(140)
						' Completes the vs-right OPS from slot 140 and the vs-right AB before the
						' row closes.
						t1PerGameGame += (w1(111) + w1(112) + w1(113) + _
									w1(114) + w1(115) + w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + _
									w1(125) * 2 + w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + _
											w1(139) * 3 + w1(147) * 4 + w1(148) * 4 + w1(149) * 4) / (w1(140) - w1(144) - w1(145) - w1(160) - w1(136))
						intermed &= "<TD>" & Format(t1PerGameGame, ".000") & "</TD>"
						intermed &= "  </TR>" & vbCrLf
						' The total row adds each vs-left slot to its +100 partner. G and GS are
						' the exception: they come from slots 71 and 72 alone.
						intermed &= "  <TR>" & vbCrLf
						' Totals are shaded whitesmoke through TdCHighlightB, which separates them
						' from the plain vsL and vsR cells above.
						intermed &= TdCHighlightB("Tot", "whitesmoke", 0)
						'G
						intermed &= TdCHighlightB(w1(71).ToString, "whitesmoke", 0)
						'GS
						intermed &= TdCHighlightB(w1(72).ToString, "whitesmoke", 0)
						'AB
						intermed &= TdCHighlightB((w1(40) - w1(44) - w1(45) - w1(60) - w1(36) + w1(140) - w1(144) - w1(145) - w1(160) - w1(136)).ToString, "whitesmoke", 0)
						'R
						intermed &= TdCHighlightB((w1(31) + w1(131)).ToString, "whitesmoke", 0)
						'H
						intermed &= TdCHighlightB((w1(11) + w1(12) + w1(13) + w1(14) + w1(15) + w1(16) + w1(17) + _
										  w1(18) + w1(19) + w1(23) + w1(25) + w1(27) + w1(28) + w1(29) + _
										  w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + w1(49) + _
										  w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + w1(116) + w1(117) + _
										  w1(118) + w1(119) + w1(123) + w1(125) + w1(127) + w1(128) + w1(129) + _
										  w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + w1(149)).ToString, "whitesmoke", 0)
						'TB
						intermed &= TdCHighlightB((w1(11) + w1(12) + w1(13) + w1(14) + w1(15) + _
									  w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + w1(25) * 2 + _
									  w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
									  w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4 + _
									  w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + _
									  w1(116) + w1(117) + w1(118) + w1(119) + w1(123) * 2 + w1(125) * 2 + _
									  w1(127) * 2 + w1(128) * 2 + w1(129) * 2 + _
									  w1(137) * 3 + w1(138) * 3 + w1(139) * 3 + w1(147) * 4 + w1(148) * 4 + _
									  w1(149) * 4).ToString, "whitesmoke", 0)
						'DO
						intermed &= TdCHighlightB((w1(23) + w1(25) + w1(27) + w1(28) + w1(29) + _
									  w1(123) + w1(125) + w1(127) + w1(128) + w1(129)).ToString, "whitesmoke", 0)
						'TR
						intermed &= TdCHighlightB((w1(37) + w1(38) + w1(39) + _
									  w1(137) + w1(138) + w1(139)).ToString, "whitesmoke", 0)
						'HR
						intermed &= TdCHighlightB((w1(47) + w1(48) + w1(49) + _
									  w1(147) + w1(148) + w1(149)).ToString, "whitesmoke", 0)
						'RBI
						intermed &= TdCHighlightB((w1(50) + w1(150)).ToString, "whitesmoke", 0)
						'BB
						intermed &= TdCHighlightB((w1(44) + w1(144)).ToString, "whitesmoke", 0)
						'IBB
						intermed &= TdCHighlightB((w1(30) + w1(130)).ToString, "whitesmoke", 0)
						'HBP
						intermed &= TdCHighlightB((w1(43) + w1(143)).ToString, "whitesmoke", 0)
						'SH
						intermed &= TdCHighlightB((w1(45) + w1(145)).ToString, "whitesmoke", 0)
						'SF
						intermed &= TdCHighlightB((w1(36) + w1(136)).ToString, "whitesmoke", 0)
						'GDP
						intermed &= TdCHighlightB((w1(60) + w1(160)).ToString, "whitesmoke", 0)
						'SB
						intermed &= TdCHighlightB((w1(61) + w1(161)).ToString, "whitesmoke", 0)
						'CS
						intermed &= TdCHighlightB((w1(26) + w1(32) + w1(126) + w1(132)).ToString, "whitesmoke", 0)
						'LOB
						intermed &= TdCHighlightB((w1(34) + w1(134)).ToString, "whitesmoke", 0)
						'AVG
						intermed &= TdCHighlightB(Format((w1(11) + w1(12) + w1(13) + _
									  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									  w1(27) + w1(28) + w1(29) + w1(37) + (w1(38)) + (w1(39)) + w1(47) + w1(48) + _
									  w1(49) + w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + w1(116) + _
									  w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + w1(127) + w1(128) + _
									  w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + w1(149)) / _
									  (w1(40) - w1(44) - w1(45) - w1(60) - w1(36) + w1(140) - w1(144) - w1(145) - _
									  w1(160) - w1(136)), ".000"), "whitesmoke", 0)
						'OBP
						intermed &= TdCHighlightB(Format(((w1(44) + w1(144) + w1(43) + w1(143)) + w1(11) + w1(12) + w1(13) + _
									  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									  w1(27) + w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + _
									  w1(49) + w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + w1(116) + _
									  w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + w1(127) + w1(128) + _
									  w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + w1(149)) / _
									  (w1(40) + w1(140)), ".000"), "whitesmoke", 0)
						'slg
						intermed &= TdCHighlightB(Format((w1(11) + w1(12) + w1(13) + _
									  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + _
									  w1(25) * 2 + w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
									  w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4 + _
									  w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + w1(116) + w1(117) + _
									  w1(118) + w1(119) + w1(123) * 2 + w1(125) * 2 + w1(127) * 2 + w1(128) * 2 + _
									  w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + w1(139) * 3 + w1(147) * 4 + _
									  w1(148) * 4 + w1(149) * 4) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36) + _
									  w1(140) - w1(144) - w1(145) - w1(160) - w1(136)), ".000"), "whitesmoke", 0)
						'ops
						t1PerGameGame = ((w1(44) + w1(144) + w1(43) + w1(143)) + w1(11) + w1(12) + w1(13) + _
									  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) + w1(25) + _
									  w1(27) + w1(28) + w1(29) + w1(37) + w1(38) + w1(39) + w1(47) + w1(48) + _
									  w1(49) + w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + w1(116) + _
									  w1(117) + w1(118) + w1(119) + w1(123) + w1(125) + w1(127) + w1(128) + _
									  w1(129) + w1(137) + w1(138) + w1(139) + w1(147) + w1(148) + _
									  w1(149)) / (w1(40) + w1(140))
						' Each total rate is recomputed from summed counts rather than averaged
						' from the two side rates. For example, H 16 in AB 84 plus H 30 in AB 100
						' gives 46/184 = .250, not the mean .245.
						t1PerGameGame += (w1(11) + w1(12) + w1(13) + _
									  w1(14) + w1(15) + w1(16) + w1(17) + w1(18) + w1(19) + w1(23) * 2 + _
									  w1(25) * 2 + w1(27) * 2 + w1(28) * 2 + w1(29) * 2 + w1(37) * 3 + w1(38) * 3 + _
									  w1(39) * 3 + w1(47) * 4 + w1(48) * 4 + w1(49) * 4 + _
									  w1(111) + w1(112) + w1(113) + w1(114) + w1(115) + w1(116) + w1(117) + _
									  w1(118) + w1(119) + w1(123) * 2 + w1(125) * 2 + w1(127) * 2 + w1(128) * 2 + _
									  w1(129) * 2 + w1(137) * 3 + w1(138) * 3 + w1(139) * 3 + w1(147) * 4 + _
									  w1(148) * 4 + w1(149) * 4) / (w1(40) - w1(44) - w1(45) - w1(60) - w1(36) + _
									  w1(140) - w1(144) - w1(145) - w1(160) - w1(136))
						' This total OPS uses the combined slot 40 plus slot 140 for OBP and the
						' combined AB for SLG.
						intermed &= TdCHighlightB(Format(t1PerGameGame, ".000"), "whitesmoke", 0)
						intermed &= "  </TR>" & vbCrLf
				End Select
				End If
				End If
				Next
			End If
		Next
		
		' The footer row closes the table body with a single gray filler cell.
		intermed = intermed & " <tfoot class='BIG'>"
		intermed = intermed & "  <tr>"
		intermed = intermed & TdCHighlightB("&nbsp;", "highlightgray", 27)
		intermed = intermed & "  </tr>" & vbCrLf
		intermed = intermed & " </tfoot>"
		intermed = intermed & "</table>" & vbCrLf
		' The text box receives the complete page, and the file written below is taken from
		' tb.Text, not from the local strings.
		tb.Text = header & vbCrLf & vbCrLf & intermed & vbCrLf & footer & vbCrLf

		'convert this puppy
		y = 0

		' Tries the write and navigation up to 11 times. y counts attempts and is set to -1 on
		' success, which ends the loop at once. If all attempts fail, nothing is reported and the
		' browser keeps whatever it showed before.
		Do
			'hardcore error trapping here
			y += 1
			Try
				' Closes the file number first, so a handle left open by an earlier failed attempt
				' cannot block the next FileOpen.
				FileClose(ff)
				' Output mode recreates tmp.htm in the application's startup folder on every run,
				' replacing the previous page.
				FileOpen(ff, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write, OpenShare.Default, -1)
				Print(ff, tb.Text)
				FileClose(ff)
				' The browser loads the page from disk, so the stylesheet and sorttable.js links
				' resolve against the startup folder.
				wb.Navigate(Application.StartupPath & "\tmp.htm")
				wb.BringToFront()
				y = -1
			Catch ex As Exception
				' A failed attempt leaves y unchanged, so the Loop Until test alone decides
				' whether to try again.
				y = y
			End Try
		Loop Until y = -1 Or y > 10

		' Resets the progress bar once the page has been written, or once all attempts have
		' failed.
		pb.Value = 0
	End Sub

End Module
