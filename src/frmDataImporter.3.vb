' Converts a column label from an import file into a numeric statistic code by matching it,
' ignoring case, against a fixed table of accepted spellings, and returns 0 when no spelling
' matches. Codes are grouped by family: basic hitting and pitching near 1–128, play-by-play fields
' 130–195, ratings and outside metrics 200–240, weather 300–309, handedness splits 400–524,
' pitch-rating grids 600–661, game and lineup fields 700–749, and a separate prefixed set 750–812.
' Each label that is recognized is also added to the txtFoundLabels text as a running record, so
' every successful lookup changes the form.
Partial Public Class frmDataImporter
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result is assigned through the function name, and a Short starts at 0, so any label that
    ''' reaches End Select without a match returns 0. That 0 means "not recognized" both to callers
    ''' and to the check at the end. Every code in the table is 812 or less, well inside the Short
    ''' range.
    ''' </summary>
    Private Function FindStatsNumberValue(ByVal s As String) As Short
        'Figure out what stat value s is referring to...
        Select Case UCase(s)
            ' Identity and matchup fields use the lowest codes, 1 to 4.
            Case "LAST" : FindStatsNumberValue = 1
            Case "FIRST" : FindStatsNumberValue = 2
            Case "TEAM" : FindStatsNumberValue = 3
            Case "VS" : FindStatsNumberValue = 4
            ' Hitting counting stats run from 5 to 14. Each pitching stat with the same suffix
            ' further down uses the hitting code plus 100.
            Case "H-AB" : FindStatsNumberValue = 5
            ' Listing several spellings in one Case gives them the same code: "H-R" and "H-RUNS"
            ' both return 6.
            Case "H-R", "H-RUNS" : FindStatsNumberValue = 6
            Case "H-H", "H-HITS" : FindStatsNumberValue = 7
            Case "H-2B", "H-DO" : FindStatsNumberValue = 8
            Case "H-3B", "H-TR" : FindStatsNumberValue = 9
            Case "H-HR" : FindStatsNumberValue = 10
            Case "H-RBI" : FindStatsNumberValue = 11
            Case "H-BB", "H-WALKS" : FindStatsNumberValue = 12
            Case "H-IBB" : FindStatsNumberValue = 13
            Case "H-SO", "H-STRIKEOUTS" : FindStatsNumberValue = 14
            ' The pitching block mirrors hitting at +100. For example, H-R is 6 and P-R is 106,
            ' and H-SO is 14 and P-SO is 114. From 115 onward the codes are for stats that only
            ' pitchers have.
            Case "P-AB" : FindStatsNumberValue = 105
            Case "P-R", "P-RUNS" : FindStatsNumberValue = 106
            Case "P-H", "P-HITS" : FindStatsNumberValue = 107
            Case "P-2B", "P-DO" : FindStatsNumberValue = 108
            Case "P-3B", "P-TR" : FindStatsNumberValue = 109
            Case "P-HR" : FindStatsNumberValue = 110
            Case "P-RBI" : FindStatsNumberValue = 111
            Case "P-BB", "P-WALKS" : FindStatsNumberValue = 112
            Case "P-IBB" : FindStatsNumberValue = 113
            Case "P-SO", "P-STRIKEOUTS" : FindStatsNumberValue = 114
            Case "P-G", "P-GAMES" : FindStatsNumberValue = 115
            Case "P-GS", "P-GAMES STARTED" : FindStatsNumberValue = 116
            Case "P-HBP" : FindStatsNumberValue = 117
            ' The codes 118 and 119 are skipped, so the next group starts at 120.
            Case "P-GDP", "P-GIDP" : FindStatsNumberValue = 120
            Case "P-SB" : FindStatsNumberValue = 121
            Case "P-CS" : FindStatsNumberValue = 122
            Case "P-GDP OPP" : FindStatsNumberValue = 123
            ' The bare spellings "IP" and "ER" are matched here first, so the standalone IP and ER
            ' cases further down never run. Both places give the same codes, 26 and 28, so the
            ' result is the same either way.
            Case "P-IP", "IP" : FindStatsNumberValue = 26
            Case "P-ER", "ER" : FindStatsNumberValue = 28
            Case "P-CG" : FindStatsNumberValue = 124
            Case "P-SHO" : FindStatsNumberValue = 125
            ' The spelling "P-WINS" is caught here and returns 126. The same spelling also appears
            ' in a prefixed case later, but that case never matches it because this one comes
            ' first. The same holds for "P-LOSSES" and "P-SAVES".
            Case "P-W", "P-WINS" : FindStatsNumberValue = 126
            Case "P-L", "P-LOSSES" : FindStatsNumberValue = 127
            Case "P-SV", "P-SAVES" : FindStatsNumberValue = 128
            ' These hitting stats come after the pitching block in the list, but their codes carry
            ' on from 15. They are not part of the +100 mirror.
            Case "H-G" : FindStatsNumberValue = 15
            Case "H-GS" : FindStatsNumberValue = 16
            Case "H-HBP" : FindStatsNumberValue = 17
            Case "H-SH", "H-S", "H-SAC" : FindStatsNumberValue = 18
            Case "H-SF" : FindStatsNumberValue = 19
            Case "H-GDP", "H-GIDP" : FindStatsNumberValue = 20
            Case "H-SB" : FindStatsNumberValue = 21
            Case "H-CS" : FindStatsNumberValue = 22
            ' Pitcher decisions taken from play-by-play data use 23 to 25, between the hitting
            ' extras and the pitching rate fields.
            Case "RETRO WINNING PITCHER" : FindStatsNumberValue = 23
            Case "RETRO LOSING PITCHER" : FindStatsNumberValue = 24
            Case "RETRO SAVING PITCHER" : FindStatsNumberValue = 25
            ' An earlier Case already catches this spelling with the same value, so the result
            ' does not depend on this line.
            Case "IP" : FindStatsNumberValue = 26
            Case "BF", "BFP" : FindStatsNumberValue = 27
            Case "ER" : FindStatsNumberValue = 28
            Case "ERA" : FindStatsNumberValue = 29
            Case "WP" : FindStatsNumberValue = 30
            Case "BK", "BALK", "BALKS" : FindStatsNumberValue = 31
            ' LEAGUE, at 32, is the last code below the fielding block.
            Case "LEAGUE" : FindStatsNumberValue = 32
            ' Fielding fields use codes 51 to 62. Only games, games started and the two
            ' base-running fields carry an "F-" prefix; the others are bare spellings.
            Case "F-G" : FindStatsNumberValue = 51
            Case "F-GS" : FindStatsNumberValue = 52
            Case "POS", "POSITION" : FindStatsNumberValue = 53
            Case "PO" : FindStatsNumberValue = 54
            ' Matches are exact, so the single letters "A" and "E" only match labels that are
            ' exactly that letter (in either case). A label such as "AS" does not match.
            Case "A", "ASS", "ASSISTS" : FindStatsNumberValue = 55
            Case "E", "ERRORS", "ERR" : FindStatsNumberValue = 56
            Case "INN" : FindStatsNumberValue = 57
            Case "DP" : FindStatsNumberValue = 58
            Case "PB" : FindStatsNumberValue = 59
            Case "F-SB" : FindStatsNumberValue = 60
            Case "F-CS" : FindStatsNumberValue = 61
            Case "PKO" : FindStatsNumberValue = 62
            ' Biographical and season fields use 70 to 74.
            Case "AGE" : FindStatsNumberValue = 70
            Case "DOB" : FindStatsNumberValue = 71
            Case "BATS", "BTS", "BAT" : FindStatsNumberValue = 72
            Case "THROWS", "THR", "THRW" : FindStatsNumberValue = 73
            Case "SEASON", "YEAR" : FindStatsNumberValue = 74
            ' Play-by-play event fields start here and run up to 195. Code 142 is never assigned.
            Case "RETRO ID" : FindStatsNumberValue = 130
            Case "RETRO RESULT CODE" : FindStatsNumberValue = 131
            Case "RETRO BATTER" : FindStatsNumberValue = 132
            Case "RETRO BATTER HAND" : FindStatsNumberValue = 133
            Case "RETRO PITCHER" : FindStatsNumberValue = 134
            Case "RETRO PITCHER HAND" : FindStatsNumberValue = 135
            Case "RETRO SH" : FindStatsNumberValue = 136
            Case "RETRO SF" : FindStatsNumberValue = 137
            Case "RETRO AB FLAG" : FindStatsNumberValue = 138
            Case "RETRO DP" : FindStatsNumberValue = 139
            Case "RETRO RBI" : FindStatsNumberValue = 140
            Case "RETRO PITCH SEQUENCE" : FindStatsNumberValue = 141
            Case "RETRO FIELDED BY" : FindStatsNumberValue = 143
            Case "RETRO BATTED BALL TYPE" : FindStatsNumberValue = 144
            Case "RETRO BALLS" : FindStatsNumberValue = 145
            Case "RETRO STRIKES" : FindStatsNumberValue = 146
            Case "RETRO WP" : FindStatsNumberValue = 147
            Case "RETRO PB" : FindStatsNumberValue = 148
            Case "RETRO POSITION" : FindStatsNumberValue = 149
            Case "RETRO LINEUP SLOT" : FindStatsNumberValue = 150
            Case "RETRO BATTER EVENT FLAG" : FindStatsNumberValue = 151
            ' The nine fielder slots map to 150 plus the standard scorer's position number, from
            ' catcher (2) to right field (9). For example, SS is 6, so it gives 156.
            Case "RETRO C" : FindStatsNumberValue = 152
            Case "RETRO 1B" : FindStatsNumberValue = 153
            Case "RETRO 2B" : FindStatsNumberValue = 154
            Case "RETRO 3B" : FindStatsNumberValue = 155
            Case "RETRO SS" : FindStatsNumberValue = 156
            Case "RETRO LF" : FindStatsNumberValue = 157
            Case "RETRO CF" : FindStatsNumberValue = 158
            Case "RETRO RF" : FindStatsNumberValue = 159
            Case "RETRO OUTS" : FindStatsNumberValue = 160
            ' The base-indexed groups follow fixed offsets: RUNNERn gives 160+n, SBn gives 163+n,
            ' CSn gives 166+n and PKOn gives 169+n. For example, RETRO CS2 is 166+2 = 168.
            Case "RETRO RUNNER1" : FindStatsNumberValue = 161
            Case "RETRO RUNNER2" : FindStatsNumberValue = 162
            Case "RETRO RUNNER3" : FindStatsNumberValue = 163
            Case "RETRO SB1" : FindStatsNumberValue = 164
            Case "RETRO SB2" : FindStatsNumberValue = 165
            Case "RETRO SB3" : FindStatsNumberValue = 166
            Case "RETRO CS1" : FindStatsNumberValue = 167
            Case "RETRO CS2" : FindStatsNumberValue = 168
            Case "RETRO CS3" : FindStatsNumberValue = 169
            Case "RETRO PKO1" : FindStatsNumberValue = 170
            Case "RETRO PKO2" : FindStatsNumberValue = 171
            Case "RETRO PKO3" : FindStatsNumberValue = 172
            ' RUNNERDEST is indexed from 0, not 1, so RUNNERDESTn gives 173+n. For example,
            ' RUNNERDEST3 gives 176. PITRESPn then continues at 176+n.
            Case "RETRO RUNNERDEST0" : FindStatsNumberValue = 173
            Case "RETRO RUNNERDEST1" : FindStatsNumberValue = 174
            Case "RETRO RUNNERDEST2" : FindStatsNumberValue = 175
            Case "RETRO RUNNERDEST3" : FindStatsNumberValue = 176
            Case "RETRO PITRESP1" : FindStatsNumberValue = 177
            Case "RETRO PITRESP2" : FindStatsNumberValue = 178
            Case "RETRO PITRESP3" : FindStatsNumberValue = 179
            Case "RETRO GAME ID" : FindStatsNumberValue = 180
            ' PUTOUTn gives 180+n and ASSISTn gives 183+n, with up to five assists. ERRORn,
            ' further down, gives 192+n. For example, ASSIST4 gives 187 and ERROR2 gives 194.
            Case "RETRO PUTOUT1" : FindStatsNumberValue = 181
            Case "RETRO PUTOUT2" : FindStatsNumberValue = 182
            Case "RETRO PUTOUT3" : FindStatsNumberValue = 183
            Case "RETRO ASSIST1" : FindStatsNumberValue = 184
            Case "RETRO ASSIST2" : FindStatsNumberValue = 185
            Case "RETRO ASSIST3" : FindStatsNumberValue = 186
            Case "RETRO ASSIST4" : FindStatsNumberValue = 187
            Case "RETRO ASSIST5" : FindStatsNumberValue = 188
            ' Inning and score context use 189 to 192. This places them between the assist group
            ' and the error group.
            Case "RETRO BATTING TEAM" : FindStatsNumberValue = 189
            Case "RETRO INNING" : FindStatsNumberValue = 190
            Case "RETRO VIS SCORE" : FindStatsNumberValue = 191
            Case "RETRO HOME SCORE" : FindStatsNumberValue = 192
            Case "RETRO ERROR1" : FindStatsNumberValue = 193
            Case "RETRO ERROR2" : FindStatsNumberValue = 194
            Case "RETRO ERROR3" : FindStatsNumberValue = 195
            ' Fielding-rating fields use 200 to 210. The first one accepts both "POS" and
            ' "POSITION".
            Case "TANGO POS", "TANGO POSITION" : FindStatsNumberValue = 200
            Case "TANGO OVERALL" : FindStatsNumberValue = 201
            Case "TANGO INSTINCTS" : FindStatsNumberValue = 202
            Case "TANGO FIRST" : FindStatsNumberValue = 203
            Case "TANGO SPEED" : FindStatsNumberValue = 204
            Case "TANGO HANDS" : FindStatsNumberValue = 205
            Case "TANGO RELEASE" : FindStatsNumberValue = 206
            Case "TANGO STRENGTH" : FindStatsNumberValue = 207
            Case "TANGO ACCURACY" : FindStatsNumberValue = 208
            Case "TANGO BALLOTS" : FindStatsNumberValue = 209
            Case "TANGO AGREEMENT" : FindStatsNumberValue = 210
            ' Each pitch type takes two codes in a row: the SP spelling gets the odd code and the
            ' PCT spelling gets the next even code. So FB is 211/212, SL is 213/214, and so on up
            ' to KN at 223/224. The two fields after that stand alone at 225 and 226.
            Case "FX FB SP" : FindStatsNumberValue = 211
            Case "FX FB PCT" : FindStatsNumberValue = 212
            Case "FX SL SP" : FindStatsNumberValue = 213
            Case "FX SL PCT" : FindStatsNumberValue = 214
            Case "FX CT SP" : FindStatsNumberValue = 215
            Case "FX CT PCT" : FindStatsNumberValue = 216
            Case "FX CB SP" : FindStatsNumberValue = 217
            Case "FX CB PCT" : FindStatsNumberValue = 218
            Case "FX CH SP" : FindStatsNumberValue = 219
            Case "FX CH PCT" : FindStatsNumberValue = 220
            Case "FX SF SP" : FindStatsNumberValue = 221
            Case "FX SF PCT" : FindStatsNumberValue = 222
            Case "FX KN SP" : FindStatsNumberValue = 223
            Case "FX KN PCT" : FindStatsNumberValue = 224
            Case "FX XX PCT" : FindStatsNumberValue = 225
            Case "FX PITCHOUT" : FindStatsNumberValue = 226
            ' The FG-prefixed metrics use 231 to 238, followed by the standalone SPRINT SPEED at
            ' 239 and catcher ERA at 240.
            Case "FG FSR" : FindStatsNumberValue = 231
            Case "FG RPP" : FindStatsNumberValue = 232
            Case "FG ARM" : FindStatsNumberValue = 233
            Case "FG UZR" : FindStatsNumberValue = 234
            Case "FG DPR" : FindStatsNumberValue = 235
            Case "FG UBR" : FindStatsNumberValue = 236
            Case "FG TZL" : FindStatsNumberValue = 237
            Case "FG SPD" : FindStatsNumberValue = 238
            Case "SPRINT SPEED" : FindStatsNumberValue = 239
            Case "CERA", "CATCHER ERA" : FindStatsNumberValue = 240
            ' Weather fields use 300 to 309. Codes 303, 306, 307 and 308 are never assigned. High
            ' and low temperature each accept four word orders, so "WEATHER HI TEMP" and "WEATHER
            ' TEMP HIGH" both give 301.
            Case "WEATHER CITY" : FindStatsNumberValue = 300
            Case "WEATHER TEMP HI", "WEATHER TEMP HIGH", "WEATHER HI TEMP", "WEATHER HIGH TEMP" : FindStatsNumberValue = 301
            Case "WEATHER TEMP LOW", "WEATHER TEMP LO", "WEATHER LOW TEMP", "WEATHER LO TEMP" : FindStatsNumberValue = 302
            Case "WEATHER RAIN" : FindStatsNumberValue = 304
            Case "WEATHER WIND" : FindStatsNumberValue = 305
            Case "WEATHER MONTH", "WEATHER MO" : FindStatsNumberValue = 309
            ' Hitting splits against left-handers use the hitting code plus 400. For example, H-HR
            ' is 10, so H-HR VSLHP is 410. The one exception is 406, which holds HBP rather than
            ' runs.
            Case "H-AB VSLHP" : FindStatsNumberValue = 405
            Case "H-HBP VSLHP" : FindStatsNumberValue = 406
            Case "H-H VSLHP", "H-HITS VSLHP" : FindStatsNumberValue = 407
            Case "H-2B VSLHP", "H-DO VSLHP" : FindStatsNumberValue = 408
            Case "H-3B VSLHP", "H-TR VSLHP" : FindStatsNumberValue = 409
            Case "H-HR VSLHP" : FindStatsNumberValue = 410
            Case "H-RBI VSLHP" : FindStatsNumberValue = 411
            Case "H-BB VSLHP", "H-WALKS VSLHP" : FindStatsNumberValue = 412
            Case "H-IBB VSLHP" : FindStatsNumberValue = 413
            Case "H-SO VSLHP", "H-STRIKEOUTS VSLHP" : FindStatsNumberValue = 414
            ' Hitting splits against right-handers use the hitting code plus 410. For example,
            ' H-2B is 8, so H-2B VSRHP is 418. Code 416 holds HBP, just as 406 does for the
            ' left-hand block.
            Case "H-AB VSRHP" : FindStatsNumberValue = 415
            Case "H-HBP VSRHP" : FindStatsNumberValue = 416
            Case "H-H VSRHP", "H-HITS VSRHP" : FindStatsNumberValue = 417
            Case "H-2B VSRHP", "H-DO VSRHP" : FindStatsNumberValue = 418
            Case "H-3B VSRHP", "H-TR VSRHP" : FindStatsNumberValue = 419
            Case "H-HR VSRHP" : FindStatsNumberValue = 420
            Case "H-RBI VSRHP" : FindStatsNumberValue = 421
            Case "H-BB VSRHP", "H-WALKS VSRHP" : FindStatsNumberValue = 422
            Case "H-IBB VSRHP" : FindStatsNumberValue = 423
            Case "H-SO VSRHP", "H-STRIKEOUTS VSRHP" : FindStatsNumberValue = 424
            ' Pitching splits use 500 plus the hitting code against left-handed batters and 510
            ' plus it against right-handed batters. For example, P-SO VSLHB is 14+500 = 514. There
            ' is no runs or HBP entry, so 506 and 516 are never assigned.
            Case "P-AB VSLHB" : FindStatsNumberValue = 505
            Case "P-H VSLHB", "P-HITS VSLHB" : FindStatsNumberValue = 507
            Case "P-2B VSLHB", "P-DO VSLHB" : FindStatsNumberValue = 508
            Case "P-3B VSLHB", "P-TR VSLHB" : FindStatsNumberValue = 509
            Case "P-HR VSLHB" : FindStatsNumberValue = 510
            Case "P-RBI VSLHB" : FindStatsNumberValue = 511
            Case "P-BB VSLHB", "P-WALKS VSLHB" : FindStatsNumberValue = 512
            Case "P-IBB VSLHB" : FindStatsNumberValue = 513
            Case "P-SO VSLHB", "P-STRIKEOUTS VSLHB" : FindStatsNumberValue = 514
            Case "P-AB VSRHB" : FindStatsNumberValue = 515
            Case "P-H VSRHB", "P-HITS VSRHB" : FindStatsNumberValue = 517
            Case "P-2B VSRHB", "P-DO VSRHB" : FindStatsNumberValue = 518
            Case "P-3B VSRHB", "P-TR VSRHB" : FindStatsNumberValue = 519
            Case "P-HR VSRHB" : FindStatsNumberValue = 520
            Case "P-RBI VSRHB" : FindStatsNumberValue = 521
            Case "P-BB VSRHB", "P-WALKS VSRHB" : FindStatsNumberValue = 522
            Case "P-IBB VSRHB" : FindStatsNumberValue = 523
            Case "P-SO VSRHB", "P-STRIKEOUTS VSRHB" : FindStatsNumberValue = 524
            ' The four combinations of side and pitch group take 601 to 604.
            Case "P-RAT VSLFST" : FindStatsNumberValue = 601
            Case "P-RAT VSLBRK" : FindStatsNumberValue = 602
            Case "P-RAT VSRFST" : FindStatsNumberValue = 603
            Case "P-RAT VSRBRK" : FindStatsNumberValue = 604
            ' Count codes follow 610 + 3 × balls + strikes. For example, "2-1" gives 610+6+1 = 617
            ' and "3-2" gives 610+9+2 = 621.
            Case "P-RAT 0-0" : FindStatsNumberValue = 610
            Case "P-RAT 0-1" : FindStatsNumberValue = 611
            Case "P-RAT 0-2" : FindStatsNumberValue = 612
            Case "P-RAT 1-0" : FindStatsNumberValue = 613
            Case "P-RAT 1-1" : FindStatsNumberValue = 614
            Case "P-RAT 1-2" : FindStatsNumberValue = 615
            Case "P-RAT 2-0" : FindStatsNumberValue = 616
            Case "P-RAT 2-1" : FindStatsNumberValue = 617
            Case "P-RAT 2-2" : FindStatsNumberValue = 618
            Case "P-RAT 3-0" : FindStatsNumberValue = 619
            Case "P-RAT 3-1" : FindStatsNumberValue = 620
            Case "P-RAT 3-2" : FindStatsNumberValue = 621
            ' The L set takes 630 to 641 in a fixed position order.
            Case "P-RAT PW L" : FindStatsNumberValue = 630
            Case "P-RAT P L" : FindStatsNumberValue = 631
            Case "P-RAT C L" : FindStatsNumberValue = 632
            Case "P-RAT 1B L" : FindStatsNumberValue = 633
            Case "P-RAT 2B L" : FindStatsNumberValue = 634
            Case "P-RAT 3B L" : FindStatsNumberValue = 635
            Case "P-RAT SS L" : FindStatsNumberValue = 636
            Case "P-RAT LF L" : FindStatsNumberValue = 637
            Case "P-RAT CF L" : FindStatsNumberValue = 638
            Case "P-RAT RF L" : FindStatsNumberValue = 639
            Case "P-RAT VSP L" : FindStatsNumberValue = 640
            Case "P-RAT PRK L" : FindStatsNumberValue = 641
            ' The R set repeats the L order at +20. For example, "P-RAT SS L" is 636, so "P-RAT SS
            ' R" is 656.
            Case "P-RAT PW R" : FindStatsNumberValue = 650
            Case "P-RAT P R" : FindStatsNumberValue = 651
            Case "P-RAT C R" : FindStatsNumberValue = 652
            Case "P-RAT 1B R" : FindStatsNumberValue = 653
            Case "P-RAT 2B R" : FindStatsNumberValue = 654
            Case "P-RAT 3B R" : FindStatsNumberValue = 655
            Case "P-RAT SS R" : FindStatsNumberValue = 656
            Case "P-RAT LF R" : FindStatsNumberValue = 657
            Case "P-RAT CF R" : FindStatsNumberValue = 658
            Case "P-RAT RF R" : FindStatsNumberValue = 659
            Case "P-RAT VSP R" : FindStatsNumberValue = 660
            Case "P-RAT PRK R" : FindStatsNumberValue = 661
            ' Game identity fields use 700 to 705. Both team-initial spellings get their own code.
            Case "RETRO DATE" : FindStatsNumberValue = 700
            Case "RETRO GAME NUMBER" : FindStatsNumberValue = 701
            Case "RETRO VIS" : FindStatsNumberValue = 702
            Case "RETRO HOM" : FindStatsNumberValue = 703
            Case "RETRO TEAM INITIALS" : FindStatsNumberValue = 704
            Case "COMMON TEAM INITIALS" : FindStatsNumberValue = 705
            ' The visiting starting pitcher takes 720, which sits just below the visiting position
            ' slots. Visiting lineup slot n gives 710+n, so LINEUP 4 gives 714.
            Case "RETRO VIS STARTING PITCHER" : FindStatsNumberValue = 720
            Case "RETRO VIS LINEUP 1" : FindStatsNumberValue = 711
            Case "RETRO VIS LINEUP 2" : FindStatsNumberValue = 712
            Case "RETRO VIS LINEUP 3" : FindStatsNumberValue = 713
            Case "RETRO VIS LINEUP 4" : FindStatsNumberValue = 714
            Case "RETRO VIS LINEUP 5" : FindStatsNumberValue = 715
            Case "RETRO VIS LINEUP 6" : FindStatsNumberValue = 716
            Case "RETRO VIS LINEUP 7" : FindStatsNumberValue = 717
            Case "RETRO VIS LINEUP 8" : FindStatsNumberValue = 718
            Case "RETRO VIS LINEUP 9" : FindStatsNumberValue = 719
            ' Visiting position slot n gives 720+n. For example, POSITION 9 gives 729.
            Case "RETRO VIS POSITION 1" : FindStatsNumberValue = 721
            Case "RETRO VIS POSITION 2" : FindStatsNumberValue = 722
            Case "RETRO VIS POSITION 3" : FindStatsNumberValue = 723
            Case "RETRO VIS POSITION 4" : FindStatsNumberValue = 724
            Case "RETRO VIS POSITION 5" : FindStatsNumberValue = 725
            Case "RETRO VIS POSITION 6" : FindStatsNumberValue = 726
            Case "RETRO VIS POSITION 7" : FindStatsNumberValue = 727
            Case "RETRO VIS POSITION 8" : FindStatsNumberValue = 728
            Case "RETRO VIS POSITION 9" : FindStatsNumberValue = 729
            ' The home fields repeat the visiting layout at +20: the starting pitcher is 740,
            ' lineup slot n is 730+n and position slot n is 740+n. For example, HOM LINEUP 4 gives
            ' 734.
            Case "RETRO HOM STARTING PITCHER" : FindStatsNumberValue = 740
            Case "RETRO HOM LINEUP 1" : FindStatsNumberValue = 731
            Case "RETRO HOM LINEUP 2" : FindStatsNumberValue = 732
            Case "RETRO HOM LINEUP 3" : FindStatsNumberValue = 733
            Case "RETRO HOM LINEUP 4" : FindStatsNumberValue = 734
            Case "RETRO HOM LINEUP 5" : FindStatsNumberValue = 735
            Case "RETRO HOM LINEUP 6" : FindStatsNumberValue = 736
            Case "RETRO HOM LINEUP 7" : FindStatsNumberValue = 737
            Case "RETRO HOM LINEUP 8" : FindStatsNumberValue = 738
            Case "RETRO HOM LINEUP 9" : FindStatsNumberValue = 739
            Case "RETRO HOM POSITION 1" : FindStatsNumberValue = 741
            Case "RETRO HOM POSITION 2" : FindStatsNumberValue = 742
            Case "RETRO HOM POSITION 3" : FindStatsNumberValue = 743
            Case "RETRO HOM POSITION 4" : FindStatsNumberValue = 744
            Case "RETRO HOM POSITION 5" : FindStatsNumberValue = 745
            Case "RETRO HOM POSITION 6" : FindStatsNumberValue = 746
            Case "RETRO HOM POSITION 7" : FindStatsNumberValue = 747
            Case "RETRO HOM POSITION 8" : FindStatsNumberValue = 748
            Case "RETRO HOM POSITION 9" : FindStatsNumberValue = 749
            ' The BREF-prefixed set has its own range starting at 750. It does not reuse the
            ' offsets of the unprefixed hitting and pitching codes.
            Case "BREF ID" : FindStatsNumberValue = 750
            ' BREF hitting uses 751 to 767, in its own order. For example, BREF H-AB is 767, while
            ' the unprefixed H-AB is 5.
            Case "BREF H-G" : FindStatsNumberValue = 751
            Case "BREF H-R" : FindStatsNumberValue = 752
            Case "BREF H-H" : FindStatsNumberValue = 753
            Case "BREF H-2B" : FindStatsNumberValue = 754
            Case "BREF H-3B" : FindStatsNumberValue = 755
            Case "BREF H-HR" : FindStatsNumberValue = 756
            Case "BREF H-RBI" : FindStatsNumberValue = 757
            Case "BREF H-SB" : FindStatsNumberValue = 758
            Case "BREF H-CS" : FindStatsNumberValue = 759
            Case "BREF H-BB" : FindStatsNumberValue = 760
            Case "BREF H-SO" : FindStatsNumberValue = 761
            Case "BREF H-IBB" : FindStatsNumberValue = 762
            Case "BREF H-HBP" : FindStatsNumberValue = 763
            Case "BREF H-SH" : FindStatsNumberValue = 764
            Case "BREF H-SF" : FindStatsNumberValue = 765
            Case "BREF H-GIDP" : FindStatsNumberValue = 766
            Case "BREF H-AB" : FindStatsNumberValue = 767
            ' Only the "BREF P-W" spelling can reach 771 here, because "P-WINS" is matched
            ' earlier. The same applies to 772 and 773.
            Case "BREF P-W", "P-WINS" : FindStatsNumberValue = 771
            Case "BREF P-L", "P-LOSSES" : FindStatsNumberValue = 772
            Case "BREF P-SV", "P-SAVES" : FindStatsNumberValue = 773
            Case "BREF P-G" : FindStatsNumberValue = 774
            Case "BREF P-GS" : FindStatsNumberValue = 775
            Case "BREF P-CG" : FindStatsNumberValue = 776
            Case "BREF P-SHO" : FindStatsNumberValue = 777
            Case "BREF P-IP" : FindStatsNumberValue = 778
            Case "BREF P-AB" : FindStatsNumberValue = 779
            Case "BREF P-BFP" : FindStatsNumberValue = 780
            Case "BREF P-H" : FindStatsNumberValue = 781
            Case "BREF P-2B" : FindStatsNumberValue = 782
            Case "BREF P-3B" : FindStatsNumberValue = 783
            Case "BREF P-HR" : FindStatsNumberValue = 784
            Case "BREF P-R" : FindStatsNumberValue = 785
            Case "BREF P-ER" : FindStatsNumberValue = 786
            Case "BREF P-BB" : FindStatsNumberValue = 787
            Case "BREF P-SO" : FindStatsNumberValue = 788
            Case "BREF P-IBB" : FindStatsNumberValue = 789
            Case "BREF P-HBP" : FindStatsNumberValue = 790
            Case "BREF P-WP" : FindStatsNumberValue = 791
            Case "BREF P-BK" : FindStatsNumberValue = 792
            Case "BREF P-GIDP" : FindStatsNumberValue = 793
            Case "BREF P-SH" : FindStatsNumberValue = 794
            Case "BREF P-SF" : FindStatsNumberValue = 795
            ' BREF fielding uses 800 to 812, with the position field first at 800.
            Case "BREF F-POS" : FindStatsNumberValue = 800
            Case "BREF F-G" : FindStatsNumberValue = 801
            Case "BREF F-GS" : FindStatsNumberValue = 802
            Case "BREF F-INN" : FindStatsNumberValue = 803
            Case "BREF F-PO" : FindStatsNumberValue = 804
            Case "BREF F-A" : FindStatsNumberValue = 805
            Case "BREF F-E" : FindStatsNumberValue = 806
            Case "BREF F-DP" : FindStatsNumberValue = 807
            Case "BREF F-PB" : FindStatsNumberValue = 808
            Case "BREF F-SB" : FindStatsNumberValue = 809
            Case "BREF F-CS" : FindStatsNumberValue = 810
            Case "BREF F-PKO" : FindStatsNumberValue = 811
            Case "BREF F-WP" : FindStatsNumberValue = 812
        End Select
        'If statistic found, list its label...
        If FindStatsNumberValue <> 0 Then
            ' The label is appended exactly as passed in, not uppercased, followed by CRLF.
            ' Calling the function again with the same label adds another line, so the text grows
            ' with every successful call.
            txtFoundLabels.Text = txtFoundLabels.Text & s & vbCrLf
        End If
    End Function

End Class
