' Updates a team's stored ten-game win/loss history and current streak, and picks the winning,
' losing and save pitchers of one game from its play-by-play stats. SetWLStreak reads the team's
' tilde-separated "streak" attribute from xmlBB and returns the rebuilt string for the caller to
' store. FindWLS walks the PLAYDATA nodes of xmlStats several times. It first lists each side's
' pitchers in order of entry, with the lead and base runners they inherited, and then finds the
' run and inning of the final lead change. It then totals each pitcher's plays through Extractor
' and charges the loss, and last awards the win and save through its ByRef arguments.
Partial Module stuff
Function SetWLStreak(ByVal Tm As Short, ByVal WinTeam As Short, ByVal LossTeam As Short) As String
  Dim ctr As Integer
  Dim TheOneBefore As Short
  TheOneBefore = 0
  Dim StreakChar As String = ""
  Dim StreakArray(9) As Short
  Dim MyReturn As String = ""
  ' Fields 0 to 9 of the streak text are the last ten results, newest first, coded 1 for a win and
  ' 2 for a loss; field 10 is the length of the current streak.
  For ctr = 0 To 9
   StreakArray(ctr) = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & Tm & "]").Attributes("streak").InnerText.Trim, 10, ctr))
  Next
  ' Any other value in the newest slot, such as 0, leaves StreakChar empty, so the Case "" branch
  ' starts a fresh streak.
  If StreakArray(0) = 1 Then StreakChar = "W"
  If StreakArray(0) = 2 Then StreakChar = "L"
  TheOneBefore = Val(TildaParser(xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & Tm & "]").Attributes("streak").InnerText.Trim, 10, 10))
  ' Copying from the top down moves each value before it can be overwritten; the oldest result in
  ' slot 9 is dropped.
  For ctr = 9 To 1 Step -1
   StreakArray(ctr) = StreakArray(ctr - 1)
  Next
  ' Any call where WinTeam is not Tm records a loss.
  If WinTeam = Tm Then
   StreakArray(0) = 1
  Else
   StreakArray(0) = 2
  End If
  ' The same result as before extends the streak by one; a change, or no previous result, restarts
  ' it at 1. Example: history 1~2~… with streak 3, and Tm wins: slot 0 becomes 1 and the streak
  ' becomes 4; had Tm lost it would be 1.
  Select Case StreakChar
   Case "W"
    If StreakArray(0) = 1 Then
     TheOneBefore = TheOneBefore + 1
    Else
     StreakChar = "L"
     TheOneBefore = 1
    End If
   Case "L"
    If StreakArray(0) = 2 Then
     TheOneBefore = TheOneBefore + 1
    Else
     StreakChar = "W"
     TheOneBefore = 1
    End If
   Case ""
    If StreakArray(0) = 1 Then
     StreakChar = "W"
     TheOneBefore = 1
    Else
     StreakChar = "L"
     TheOneBefore = 1
    End If
  End Select
  ' Builds the layout that was parsed: ten results, then the streak count, each followed by a
  ' tilde, including a trailing one.
  For ctr = 0 To 9
   MyReturn = MyReturn & StreakArray(ctr).ToString & "~"
  Next
  MyReturn = MyReturn & TheOneBefore.ToString & "~"
  Return MyReturn
 End Function


 ''' <summary>
 ''' LastXML is the number of PLAYDATA nodes, and F0 to F3 are indexed by the same play number, so
 ''' each needs at least LastXML + 1 entries. Ls is assigned only when a losing pitcher is found,
 ''' while Wn and Sv may come back as 0.
 ''' </summary>
 Sub FindWLS(ByVal pb As ToolStripProgressBar, ByVal lbl As ToolStripTextBox, ByRef Wn As Integer, ByRef Ls As Short, ByRef Sv As Integer, ByVal LastXML As Short, ByVal F0() As String, ByVal F1() As String, ByVal F2() As String, ByVal F3() As String)
  Dim DidIPitchB4 As Boolean = False
  Dim BuiltInits As String = ""
  Dim WinTeamInitials As String = ""
  Dim Initials As String = ""
  Dim WinTeamName As String = ""
  Dim HomeName As String = ""
  Dim VisInitials As String = ""
  Dim IfThisBroke As String = ""
  ' Filled by Extractor per pitcher; slot 82 flags the losing pitcher, and slot 70 holds the sum
  ' of slots 0, 200 and 300 that the win and save rules divide by 3.
  Dim PitcherStats(400) As Integer
  Dim CareerStats(400) As Integer
  Dim x As Short = 0
  Dim TeamInits(50) As Short
  Dim PitcherRuns(2, 9, 10) As Short
  ' These arrays are indexed (side, entry): side 1 is the visitor and side 2 the home team, and
  ' entries run from 1 up to 20 in order of appearance; index 0 of each dimension is not used.
  Dim UsedPitchers(2, 20) As Short
  Dim RunScores(2, 20) As Short
  Dim CreditedPitchers(2, 20) As Short
  Dim RunnersLeft(2, 20) As Short
  Dim StatLine As String = ""
  Dim PitcherList(PlayerLast) As Short
  Dim PitcherCredits(PlayerLast) As Short
  Dim ScoresPerTeam(1) As Short
  Dim LastPitcher As Short = 0
  Dim LeadStart As Short = 0
  Dim LeadTeam As Short = 0
  Dim IfThisBroke2 As Short = 0
  Dim ScoringTeam As Short = 0
  Dim ScoresA As Short = 0
  Dim ScoresB As Short = 0
  Dim SaveTeamInitials As Short = 0
  Dim StillDingin As Boolean = False
  Dim SendBackInitials As Short = 0
  Dim IDidntBreakThings As Boolean = False
  Dim Hitter As String
  Dim ctr, OutTicket, TeamNum, IfThisBroke1, ThePitcher, X9 As Short
  Dim PossessionCode, Table As Short
  Dim WinningTeam, LosingTeam, DecidingRun, TotalOuts, CleanUps, EndIn As Short
  If StatsFile = "" Then Exit Sub
  Dim rPT As Short = Val(xmlStats.SelectSingleNode("/STATSDATA/VISITTEAM").InnerText.Trim)
  Dim yPT As Short
  VisInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & rPT & "]/TEAMINITIALS").InnerText.Trim
  WinTeamInitials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & rPT & "]/TEAMINITIALS").InnerText.Trim
  ' WinTeamName holds the visitor's name and is what POSSESSION is compared with to decide which
  ' side scored.
  WinTeamName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & rPT & "]/TEAMNAME").InnerText.Trim
  yPT = Val(xmlStats.SelectSingleNode("/STATSDATA/HOMETEAM").InnerText.Trim)
  VisInitials &= xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & yPT & "]/TEAMINITIALS").InnerText.Trim
  Initials = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & yPT & "]/TEAMINITIALS").InnerText.Trim
  HomeName = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & yPT & "]/TEAMNAME").InnerText.Trim
  pb.Maximum = 4
  pb.Value = 1
  ' First pass: records each pitcher who faced the other side, plus the running score.
  For TeamNum = 1 To 2
   ThePitcher = 0
   ScoresPerTeam(0) = 0
   ScoresPerTeam(1) = 0
   X9 = 0
   If TeamNum = 1 Then
    IfThisBroke = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
   Else
    IfThisBroke = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
   End If
   ' ScoresPerTeam(0) is the visitor's running score and (1) the home score, counted one per
   ' nonzero SCORERS slot, so the score seen at a pitcher's entry includes runs on that play.
   For ctr = 1 To LastXML
    For OutTicket = 3 To 0 Step -1
     If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/SCORERS" & OutTicket).InnerText.Trim) <> 0 Then
      If WinTeamName = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/POSSESSION").InnerText.Trim Then
       ScoresPerTeam(0) += 1
       ScoringTeam = rPT
      Else
       ScoresPerTeam(1) += 1
       ScoringTeam = yPT
      End If
     End If
    Next
    ' A new entry starts when the other side bats and PITCHER is nonzero and differs from the
    ' previous one, so a pitcher who returns after another gets a second entry.
    If Not IfThisBroke = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/POSSESSION").InnerText.Trim And Not ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHER").InnerText.Trim) And Not Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHER").InnerText.Trim) = 0 Then
     X9 += 1
     ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHER").InnerText.Trim)
     UsedPitchers(TeamNum, X9) = ThePitcher
     ' CreditedPitchers is 2 plus one for each occupied base at entry, giving 2 to 5; the save
     ' rule compares it with the lead.
     CreditedPitchers(TeamNum, X9) += 2
     If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/BEGINRUNNERS1").InnerText.Trim) <> 0 Then
      CreditedPitchers(TeamNum, X9) += 1
     End If
     If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/BEGINRUNNERS2").InnerText.Trim) <> 0 Then
      CreditedPitchers(TeamNum, X9) += 1
     End If
     If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/BEGINRUNNERS3").InnerText.Trim) <> 0 Then
      CreditedPitchers(TeamNum, X9) += 1
     End If
     ' RunnersLeft stores this side's lead at entry, positive when ahead; a home pitcher entering
     ' with his side ahead 5 to 3 gets 2.
     If TeamNum = 1 Then
      RunnersLeft(TeamNum, X9) = ScoresPerTeam(0) - ScoresPerTeam(1)
     Else
      RunnersLeft(TeamNum, X9) = ScoresPerTeam(1) - ScoresPerTeam(0)
     End If
    End If
   Next
  Next
  pb.Value = 2

  'need leading team
  ScoresPerTeam(0) = 0
  ScoresPerTeam(1) = 0
  ' Second pass: replays every run in order. LeadTeam is home runs minus visitor runs, so it is
  ' negative while the visitor leads.
  For ctr = 1 To LastXML
   For TeamNum = 3 To 0 Step -1
    If Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/SCORERS" & TeamNum).InnerText.Trim) <> 0 Then
     IfThisBroke1 = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/INNING").InnerText.Trim)
     If WinTeamName = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/POSSESSION").InnerText.Trim Then
      ScoresPerTeam(0) += 1
      ScoringTeam = rPT
     Else
      ScoresPerTeam(1) += 1
      ScoringTeam = yPT
     End If
     IfThisBroke2 = LeadTeam
     LeadTeam = ScoresPerTeam(1) - ScoresPerTeam(0)
     ' While the same side stays ahead, StillDingin records whether its margin is at most 3.
     If Not IfThisBroke2 = LeadTeam Then
      Select Case IfThisBroke2
       ' Example: the visitor scores in the 2nd (ScoresA 1, LeadStart 2), then the home side
       ' scores twice in the 5th; the first run ties and clears both, and the second gives ScoresA
       ' 2 and LeadStart 5.
       Case 0 'if there was a tie....
        If LeadTeam < 0 Then '... and now the visitor leads
         ScoresA = ScoresPerTeam(0)
         ScoresB = ScoringTeam
         LeadStart = IfThisBroke1
         StillDingin = True
        Else '...OR the home team took the lead...
         ScoresA = ScoresPerTeam(1)
         ScoresB = ScoringTeam
         LeadStart = IfThisBroke1
         StillDingin = True
        End If
       Case Is < 0
        If LeadTeam < 0 Then
         '                               is the leader's advantage still not TOO much?.....
         If ScoresPerTeam(0) - ScoresPerTeam(1) <= 3 Then
          StillDingin = True
         Else
          StillDingin = False
         End If
        ElseIf LeadTeam > 0 Then
         ScoresA = ScoresPerTeam(1)
         ScoresB = ScoringTeam
         LeadStart = IfThisBroke1
        ElseIf LeadTeam = 0 Then
         ScoresA = 0
         ScoresB = 0
         LeadStart = 0
        End If
       Case Is > 0
        If LeadTeam < 0 Then
         ScoresA = ScoresPerTeam(0)
         ScoresB = ScoringTeam
         LeadStart = IfThisBroke1
        ElseIf LeadTeam > 0 Then
         If ScoresPerTeam(1) - ScoresPerTeam(0) <= 3 Then
          StillDingin = True
         Else
          StillDingin = False
         End If
        ElseIf LeadTeam = 0 Then
         ScoresA = 0
         ScoresB = 0
         LeadStart = 0
        End If
      End Select
     End If
    End If
   Next  'outs and scorers
   ' DecidingRun ends as the leader's run total when it took its final lead.
   DecidingRun = ScoresA
  Next 'playdata segment

  ' Equal totals leave WinningTeam and LosingTeam at 0, so no side matches them below.
  If ScoresPerTeam(0) > ScoresPerTeam(1) Then
   WinningTeam = rPT
   LosingTeam = yPT
  ElseIf ScoresPerTeam(1) > ScoresPerTeam(0) Then
   WinningTeam = yPT
   LosingTeam = rPT
  End If
  PossessionCode = 0
  Table = 0
  'get winnar
  For TeamNum = 1 To 2
   pb.Value = 2 + TeamNum
   If TeamNum = 1 Then
    BuiltInits = WinTeamInitials
    IfThisBroke = xmlStats.SelectSingleNode("/STATSDATA/VISITTEAMS").InnerText.Trim
   Else
    BuiltInits = Initials
    IfThisBroke = xmlStats.SelectSingleNode("/STATSDATA/HOMETEAMS").InnerText.Trim
   End If
   X9 = 0
   ' Third pass: totals each listed pitcher's plays, using the four F strings of each play, and
   ' stores the result in RunScores.
   For OutTicket = 1 To 20
    Array.Clear(PitcherStats, 0, 400)
    ctr = 0
    ThePitcher = 0
    ThePitcher = UsedPitchers(TeamNum, OutTicket)
    If ThePitcher <> 0 Then
     X9 += 1
     ' CleanUps and EndIn both count the winning side's pitchers, so its last one is
     ' UsedPitchers(side, CleanUps).
     If (TeamNum = 1 And WinningTeam = rPT) Or (TeamNum = 2 And WinningTeam = yPT) Then
      CleanUps += 1
      EndIn += 1
     End If
     For ctr = 1 To LastXML
      If Not IfThisBroke = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/POSSESSION").InnerText.Trim Then
       If Not ThePitcher = 0 And ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHER").InnerText.Trim) Then
        Hitter = xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/BATS").InnerText.Trim
        Extractor("P", Hitter, ThePitcher, 0, F0(ctr), PitcherStats)
        Extractor("P", Hitter, ThePitcher, 0, F1(ctr), PitcherStats)
        Extractor("P", Hitter, ThePitcher, 0, F2(ctr), PitcherStats)
        Extractor("P", Hitter, ThePitcher, 0, F3(ctr), PitcherStats)
       End If
       If ThePitcher <> 0 Then
        ' PossessionCode counts runs charged to the losing side's pitchers and is never reset, so
        ' it runs on across them in entry order. The pitcher charged with run number DecidingRun
        ' gets the loss, and that play's PITCHEROTHER becomes the default winner.
        If ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHERSCORERS0").InnerText.Trim) AndAlso ((TeamNum = 1 And LosingTeam = rPT) Or (TeamNum = 2 And LosingTeam = yPT)) Then
         PossessionCode += 1
         If PossessionCode = DecidingRun Then
          PitcherStats(82) = 1  'set this pitcher to get the loss
          SaveTeamInitials = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHEROTHER").InnerText.Trim)
         End If
        End If
        If ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHERSCORERS1").InnerText.Trim) AndAlso ((TeamNum = 1 And LosingTeam = rPT) Or (TeamNum = 2 And LosingTeam = yPT)) Then
         PossessionCode += 1
         If PossessionCode = DecidingRun Then
          PitcherStats(82) = 1  'set this pitcher to get the loss
          SaveTeamInitials = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHEROTHER").InnerText.Trim)
         End If
        End If
        If ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHERSCORERS2").InnerText.Trim) AndAlso ((TeamNum = 1 And LosingTeam = rPT) Or (TeamNum = 2 And LosingTeam = yPT)) Then
         PossessionCode += 1
         If PossessionCode = DecidingRun Then
          PitcherStats(82) = 1  'set this pitcher to get the loss
          SaveTeamInitials = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHEROTHER").InnerText.Trim)
         End If
        End If
        If ThePitcher = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHERSCORERS3").InnerText.Trim) AndAlso ((TeamNum = 1 And LosingTeam = rPT) Or (TeamNum = 2 And LosingTeam = yPT)) Then
         PossessionCode += 1
         If PossessionCode = DecidingRun Then
          PitcherStats(82) = 1  'set this pitcher to get the loss
          SaveTeamInitials = Val(xmlStats.SelectSingleNode("/STATSDATA/PLAYDATA[" & ctr & "]/PITCHEROTHER").InnerText.Trim)
         End If
        End If
       End If
      End If
     Next
     PitcherStats(70) = PitcherStats(0) + PitcherStats(200) + PitcherStats(300)
     RunScores(TeamNum, X9) = PitcherStats(70)
     ' Slot 82 is not among the cleared slots, so the loss flag survives to the check below.
     For ctr = 0 To 10
      PitcherStats(ctr) = 0
     Next
     For ctr = 0 To 1
      PitcherStats(200 + ctr) = 0
      PitcherStats(300 + ctr) = 0
     Next
    End If
    If PitcherStats(82) = 1 Then
     Ls = ThePitcher  'set the losing pitcher here
    End If
   Next
  Next
  ' If the final lead was taken in inning 5 or earlier, the first winning-side pitcher whose
  ' running total reaches 15 replaces the PITCHEROTHER choice. Example: totals of 12 then 6 give
  ' 12, then 18, so the second pitcher gets the win.
  For TeamNum = 1 To 2
   If (TeamNum = 1 And WinningTeam = rPT) Or (TeamNum = 2 And WinningTeam = yPT) Then
    TotalOuts = 0
    For OutTicket = 1 To 20
     If LeadStart <= 5 Then
      TotalOuts += RunScores(TeamNum, OutTicket)
      If (TotalOuts / 3) >= 5 Then
       SaveTeamInitials = UsedPitchers(TeamNum, OutTicket)
       Exit For
      End If
     End If
    Next
   End If
  Next
  Wn = SaveTeamInitials
  ' The winning side's last pitcher, if not the winner, gets the save with a total of 9 or more. A
  ' total of 3 to 8 needs StillDingin and a lead at entry of at most 3, or no larger than the
  ' runner credit. Under 3, the lead must not exceed the credit.
  If CleanUps > 1 And CleanUps = EndIn Then
   If WinningTeam = rPT Then TeamNum = 1 Else TeamNum = 2
   If ((TeamNum = 1 And WinningTeam = rPT) Or (TeamNum = 2 And WinningTeam = yPT)) Then
    If Not UsedPitchers(TeamNum, CleanUps) = SaveTeamInitials Then
     If RunScores(TeamNum, CleanUps) / 3 >= 3 Then
      StillDingin = True
      SendBackInitials = UsedPitchers(TeamNum, CleanUps)
     ElseIf RunScores(TeamNum, CleanUps) / 3 >= 1 And StillDingin = True Then
      ' Example: entering with a 4-run lead and runners on first and second gives a credit of 4,
      ' so the save stands.
      If RunnersLeft(TeamNum, CleanUps) > 3 Then
       If RunnersLeft(TeamNum, CleanUps) <= CreditedPitchers(TeamNum, CleanUps) Then
        SendBackInitials = UsedPitchers(TeamNum, CleanUps)
       Else
        StillDingin = False
        SendBackInitials = 0
       End If
      Else
       SendBackInitials = UsedPitchers(TeamNum, CleanUps)
      End If
     ElseIf RunScores(TeamNum, CleanUps) / 3 < 1 Then
      If RunnersLeft(TeamNum, CleanUps) - CreditedPitchers(TeamNum, CleanUps) <= 0 Then
       StillDingin = True
       SendBackInitials = UsedPitchers(TeamNum, CleanUps)
      End If
     Else
      StillDingin = False
      SendBackInitials = 0
     End If
    End If
   End If
  End If
  ' Sv is 0 when no save rule applies.
  Sv = SendBackInitials
  pb.Value = 0

 End Sub
End Module
