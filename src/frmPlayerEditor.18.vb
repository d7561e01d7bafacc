' Builds a blank league file for a season the user types in, writing the whole XML skeleton as
' text and then reopening it for further processing. The year is read and cleaned first, then
' turned into start and end dates, and only after a save path is chosen is anything written.
' Reusable strings of "0~" placeholders fill every numeric list field, so list lengths are fixed
' here. The file is written in order: league settings, 80 team blocks, the draft, two schedules,
' one template player and the stats sections. The writer is closed before the same path is loaded
' as an XmlDocument and passed to UpdateBBFile, which needs the finished file on disk.
Imports System.IO

Partial Public Class frmPlayerEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in three stages, each of which can stop the method: reading and converting the year,
    ''' choosing an output path, then writing and post-processing the file. Any change to element
    ''' names, list lengths or record counts here changes the layout every reader of the file
    ''' receives.
    ''' </summary>
    Sub CreateNewLeague()
        Dim thisYear As String
        'begin year
        Dim thisBeginYr As Date
        'end year
        Dim thisEndYr As Date
        ' Loop counters: i drives the top-level repeats (teams, rounds, days), ii the per-team
        ' repeats (players, lineups, pitchers), and iii the slots inside one lineup. Int16 is wide
        ' enough for the largest bound used, 400.
        Dim i As Int16
        Dim ii As Int16
        Dim iii As Int16
        'file to be created
        Dim outPath As String = ""
        ' Placeholder lists built further down; each one has a fixed count of zeros, each followed
        ' by "~", so the trailing "~" is part of the format.
        Dim thisBaseLine As String = ""
        Dim thisBaseNoP As String = ""
        Dim thisBunt As String = ""
        Dim thisHRName As String = ""
        Dim thisBasicPts As String = ""

        ' The raw answer is kept as a string because it is written back into the file twice as the
        ' SEASON text, as well as being used to build dates.
        thisYear = InputBox("Input a year for the new file", "League Season")
        ' Strips spaces, periods and a set of punctuation marks so that input such as "2,0.2 4"
        ' becomes closer to a bare year. Characters outside this list, letters included, are left
        ' alone and end up in the date conversion below.
        thisYear = thisYear.Replace(" ", "")
        thisYear = thisYear.Replace(".", "")
        thisYear = thisYear.Replace("!", "")
        thisYear = thisYear.Replace("@", "")
        thisYear = thisYear.Replace("#", "")
        thisYear = thisYear.Replace("$", "")
        thisYear = thisYear.Replace("%", "")
        thisYear = thisYear.Replace("^", "")
        thisYear = thisYear.Replace("&", "")
        thisYear = thisYear.Replace("*", "")
        thisYear = thisYear.Replace("(", "")
        thisYear = thisYear.Replace(")", "")
        ' The date conversion sits in a Try so that input which cannot become a date is reported
        ' and the method returns before the save dialog opens, leaving no file behind.
        Try
            ' The string "#1/1/<year>#" is converted to a Date by VB's implicit String-to-Date
            ' conversion; a failure throws into the Catch below. For input 2021 both variables
            ' start as 1 January 2021.
            thisBeginYr = "#1/1/" & thisYear & "#"
            thisEndYr = "#1/1/" & thisYear & "#"
            ' The end date is exactly one year after the start, so 2021 gives 1 January 2022. It
            ' is written as ENDDATE in both schedule blocks.
            thisEndYr = thisEndYr.AddYears(1)
        Catch ex As Exception
            MsgBox(ex.ToString)
            Exit Sub
        End Try

        ' Restricts the dialog to the league file extension; the chosen name is used as given, and
        ' File.CreateText below overwrites an existing file at that path.
        SaveFileDialog1.Filter = "4th Street Baseball Files|*.X4BB"
        ' Nothing is written unless the user confirms the dialog; on Cancel the method ends
        ' quietly after the year has already been validated.
        If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            outPath = SaveFileDialog1.FileName

            'create a quick counter.  This is just a list of zeros
            For i = 0 To 400
                thisBaseLine = thisBaseLine & "0~"
            Next
            ' 101 zeros, used for the draft lists and the pitcher split stats.
            For i = 0 To 100
                thisBaseNoP = thisBaseNoP & "0~"
            Next
            ' 11 zeros, the most used list: every SIT, IN, HOLD, PROFICIENCY and PITCHING child,
            ' and the team streak attribute.
            For i = 0 To 10
                thisBunt = thisBunt & "0~"
            Next
            ' 13 zeros, used for COUNT, the pitch and hit rating lists and the fielding POS rows.
            For i = 0 To 12
                thisHRName = thisHRName & "0~"
            Next
            ' 41 zeros, used only for the nine per-position fielding STATS rows.
            For i = 0 To 40
                thisBasicPts = thisBasicPts & "0~"
            Next

            'create a streamwriter object
            Dim writer As StreamWriter = File.CreateText(outPath)

            writer.WriteLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
            writer.WriteLine("<!-- 4th Street Software Baseball File-->")
            writer.WriteLine("<LEAGUEDATA version=""3.1"">")
            ' Trim has little left to remove here because spaces were already stripped, but the
            ' SEASON written under SCHEDDATA uses the untrimmed value, so both normally match.
            writer.WriteLine("  <SEASON>" & thisYear.Trim & "</SEASON>")
            ' Takes the current year from the machine clock, not the season typed in, so a 1975
            ' season created today carries today's year here.
            writer.WriteLine("  <COPYRIGHT>" & Date.Now.Year.ToString & "</COPYRIGHT>")
            ' The league is numbered 1, and every team block below writes LEAGUE 1 so that teams
            ' point back to this single league.
            writer.WriteLine("  <LEAGUE num=""1"" name=""Blank League"" locked=""NO"" initials=""Blk"">")
            writer.WriteLine("    <DIVISIONS>")
            ' Eight empty division elements numbered 1 to 8 are written whatever the team count;
            ' no team is placed in a division here.
            writer.WriteLine("      <DIVISION num=""1""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""2""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""3""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""4""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""5""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""6""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""7""></DIVISION>")
            writer.WriteLine("      <DIVISION num=""8""></DIVISION>")
            writer.WriteLine("    </DIVISIONS>")
            writer.WriteLine("    <BASELINES>")
            ' League-wide baseline of 401 zeros; each team's COACH block repeats the same length
            ' under TMBASELINE.
            writer.WriteLine("      <LGBASELINE>" & thisBaseLine & "</LGBASELINE>")
            ' Each of BUNT, HITRUN and STEAL gets eight SIT children, one for each three-digit
            ' pattern of 0s and 1s, each holding the 11-zero list. The league BUNT writes out1 as
            ' 8 while the team version writes 0.
            writer.WriteLine("      <BUNT inning=""1"" out1=""8"" proficiency=""0"">")
            writer.WriteLine("        <SIT000>" & thisBunt & "</SIT000>")
            writer.WriteLine("        <SIT100>" & thisBunt & "</SIT100>")
            writer.WriteLine("        <SIT010>" & thisBunt & "</SIT010>")
            writer.WriteLine("        <SIT001>" & thisBunt & "</SIT001>")
            writer.WriteLine("        <SIT110>" & thisBunt & "</SIT110>")
            writer.WriteLine("        <SIT101>" & thisBunt & "</SIT101>")
            writer.WriteLine("        <SIT011>" & thisBunt & "</SIT011>")
            writer.WriteLine("        <SIT111>" & thisBunt & "</SIT111>")
            writer.WriteLine("      </BUNT>")
            ' League HITRUN defaults differ from the team ones: proficiency 12 and
            ' runnerProficiency 10 here, against 0 and 0 with an extra out2 attribute in each
            ' team's COACH block.
            writer.WriteLine("      <HITRUN out1=""0"" proficiency=""12"" runnerProficiency=""10"">")
            writer.WriteLine("        <SIT000>" & thisBunt & "</SIT000>")
            writer.WriteLine("        <SIT100>" & thisBunt & "</SIT100>")
            writer.WriteLine("        <SIT010>" & thisBunt & "</SIT010>")
            writer.WriteLine("        <SIT001>" & thisBunt & "</SIT001>")
            writer.WriteLine("        <SIT110>" & thisBunt & "</SIT110>")
            writer.WriteLine("        <SIT101>" & thisBunt & "</SIT101>")
            writer.WriteLine("        <SIT011>" & thisBunt & "</SIT011>")
            writer.WriteLine("        <SIT111>" & thisBunt & "</SIT111>")
            ' COUNT takes the 13-zero list rather than the 11-zero one used by the SIT rows around
            ' it.
            writer.WriteLine("        <COUNT>" & thisHRName & "</COUNT>")
            writer.WriteLine("      </HITRUN>")
            writer.WriteLine("      <STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
            writer.WriteLine("        <SIT000>" & thisBunt & "</SIT000>")
            writer.WriteLine("        <SIT100>" & thisBunt & "</SIT100>")
            writer.WriteLine("        <SIT010>" & thisBunt & "</SIT010>")
            writer.WriteLine("        <SIT001>" & thisBunt & "</SIT001>")
            writer.WriteLine("        <SIT110>" & thisBunt & "</SIT110>")
            writer.WriteLine("        <SIT101>" & thisBunt & "</SIT101>")
            writer.WriteLine("        <SIT011>" & thisBunt & "</SIT011>")
            writer.WriteLine("        <SIT111>" & thisBunt & "</SIT111>")
            writer.WriteLine("        <COUNT>" & thisHRName & "</COUNT>")
            writer.WriteLine("      </STEAL>")
            ' The league RUN element carries a tot attribute, while the team RUN element writes
            ' proficiency in that place.
            writer.WriteLine("      <RUN out0=""0"" out1=""0"" out2=""0"" tot=""0"">")
            writer.WriteLine("        <PROFICIENCY>" & thisBunt & "</PROFICIENCY>")
            writer.WriteLine("      </RUN>")
            writer.WriteLine("      <DEFENSE>")
            writer.WriteLine("        <IN001>" & thisBunt & "</IN001>")
            writer.WriteLine("        <IN101>" & thisBunt & "</IN101>")
            writer.WriteLine("        <IN011>" & thisBunt & "</IN011>")
            writer.WriteLine("        <IN111>" & thisBunt & "</IN111>")
            writer.WriteLine("        <POSITIONFIELDERS>" & thisBunt & "</POSITIONFIELDERS>")
            writer.WriteLine("        <HOLD1>" & thisBunt & "</HOLD1>")
            writer.WriteLine("        <HOLD2>" & thisBunt & "</HOLD2>")
            writer.WriteLine("        <HOLD3>" & thisBunt & "</HOLD3>")
            writer.WriteLine("      </DEFENSE>")
            writer.WriteLine("      <PITCHING>")
            writer.WriteLine("        <STARTER>" & thisBunt & "</STARTER>")
            writer.WriteLine("        <CLOSER>" & thisBunt & "</CLOSER>")
            ' League IBB uses the 11-zero list; the team COACH version uses the 13-zero list.
            writer.WriteLine("        <IBB>" & thisBunt & "</IBB>")
            writer.WriteLine("      </PITCHING>")
            writer.WriteLine("    </BASELINES>")

            ' Writes 80 team blocks numbered 1 to 80; the stats section below loops over the same
            ' range, so each team number appears in both places.
            For i = 1 To 80
                ' Each team starts with the same option attributes: 9 innings, no DH, fatigue by
                ' pitches, 25 dressed and injuries on. The number goes into both the num attribute
                ' and the NUMBER element.
                writer.WriteLine("    <TEAMDATA num=""" & i.ToString & """ optionInn=""9"" optionDH=""N"" optionFat=""pitches"" optionDress=""25"" optionInj=""Y"">")
                writer.WriteLine("      <TEAMNAME></TEAMNAME>")
                writer.WriteLine("      <TEAMINITIALS retro=""""></TEAMINITIALS>")
                writer.WriteLine("      <CITY></CITY>")
                writer.WriteLine("      <NICKNAME></NICKNAME>")
                writer.WriteLine("      <LEAGUE>1</LEAGUE>")
                writer.WriteLine("      <NUMBER>" & i.ToString & "</NUMBER>")
                ' Fixed starting colours: background 0 and foreground 255.
                writer.WriteLine("      <BGKOLOR>0</BGKOLOR>")
                writer.WriteLine("      <FGKOLOR>255</FGKOLOR>")
                writer.WriteLine("      <HELMET></HELMET>")
                writer.WriteLine("      <LOGO></LOGO>")
                writer.WriteLine("      <STADIUM picFile="""">")
                writer.WriteLine("        <NAME></NAME>")
                writer.WriteLine("        <FENCECOLOR></FENCECOLOR>")
                writer.WriteLine("        <HOT></HOT>")
                writer.WriteLine("        <COLD></COLD>")
                writer.WriteLine("        <WIND></WIND>")
                writer.WriteLine("        <PRECIPITATION></PRECIPITATION>")
                writer.WriteLine("        <TURF></TURF>")
                writer.WriteLine("        <NAME></NAME>")
                ' Fifteen fence lanes, A to O, all written with the same height, shade and
                ' distance attributes and the text 15.
                writer.WriteLine("        <DIMENSIONS lane=""A"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""B"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""C"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""D"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""E"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""F"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""G"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""H"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""I"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""J"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""K"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""L"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""M"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""N"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                writer.WriteLine("        <DIMENSIONS lane=""O"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                ' Twelve monthly weather rows, all zeros, with StType 0.
                writer.WriteLine("        <WEATHER StType=""0"">")
                writer.WriteLine("          <MONTH num=""1"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""2"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""3"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""4"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""5"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""6"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""7"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""8"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""9"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""10"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""11"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("          <MONTH num=""12"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                writer.WriteLine("        </WEATHER>")
                writer.WriteLine("      </STADIUM>")
                writer.WriteLine("      <PLAYERS>")
                ' Each team gets 100 player slots, all inactive with value 0, so a roster starts
                ' with no players assigned.
                For ii = 1 To 100
                    writer.WriteLine("        <PLAYER num=""" & ii.ToString & """ retro=""0"" active=""N"" fatigue=""0"" sfatigue=""0"" lastplayed=""0"">0</PLAYER>")
                Next
                writer.WriteLine("      </PLAYERS>")
                writer.WriteLine("      <LINEUPS>")
                ' Ten lineups of nine slots each, 90 SLOT rows per team, all at position 0 and
                ' value 0.
                For ii = 1 To 10
                    writer.WriteLine("        <LINEUP num=""" & ii.ToString & """ name="""" freqL=""0"" freqR=""0"" frqL=""0"" frqR=""0"">")
                    For iii = 1 To 9
                        writer.WriteLine("          <SLOT num=""" & iii.ToString & """ pos=""0"">0</SLOT>")
                    Next
                    writer.WriteLine("        </LINEUP>")
                Next
                writer.WriteLine("      </LINEUPS>")
                ' A five-day rotation with 20 empty pitcher entries.
                writer.WriteLine("      <ROTATION days=""5"">")
                For ii = 1 To 20
                    writer.WriteLine("        <PITCHER num=""" & ii.ToString & """>0</PITCHER>")
                Next
                writer.WriteLine("      </ROTATION>")
                writer.WriteLine("      <COACH name="""">")
                ' The team COACH block mirrors the league BASELINES layout, so code that reads one
                ' can read the other, apart from the attribute and list-length differences noted
                ' above.
                writer.WriteLine("        <TMBASELINE>" & thisBaseLine & "</TMBASELINE>")
                writer.WriteLine("        <BUNT inning=""1"" out1=""0"" proficiency=""0"">")
                writer.WriteLine("          <SIT000>" & thisBunt & "</SIT000>")
                writer.WriteLine("          <SIT100>" & thisBunt & "</SIT100>")
                writer.WriteLine("          <SIT010>" & thisBunt & "</SIT010>")
                writer.WriteLine("          <SIT001>" & thisBunt & "</SIT001>")
                writer.WriteLine("          <SIT110>" & thisBunt & "</SIT110>")
                writer.WriteLine("          <SIT101>" & thisBunt & "</SIT101>")
                writer.WriteLine("          <SIT011>" & thisBunt & "</SIT011>")
                writer.WriteLine("          <SIT111>" & thisBunt & "</SIT111>")
                writer.WriteLine("        </BUNT>")
                writer.WriteLine("        <HITRUN out1=""0"" proficiency=""0"" runnerProficiency=""0"" out2=""0"">")
                writer.WriteLine("          <SIT000>" & thisBunt & "</SIT000>")
                writer.WriteLine("          <SIT100>" & thisBunt & "</SIT100>")
                writer.WriteLine("          <SIT010>" & thisBunt & "</SIT010>")
                writer.WriteLine("          <SIT001>" & thisBunt & "</SIT001>")
                writer.WriteLine("          <SIT110>" & thisBunt & "</SIT110>")
                writer.WriteLine("          <SIT101>" & thisBunt & "</SIT101>")
                writer.WriteLine("          <SIT011>" & thisBunt & "</SIT011>")
                writer.WriteLine("          <SIT111>" & thisBunt & "</SIT111>")
                writer.WriteLine("          <COUNT>" & thisHRName & "</COUNT>")
                writer.WriteLine("        </HITRUN>")
                writer.WriteLine("        <STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
                writer.WriteLine("          <SIT000>" & thisBunt & "</SIT000>")
                writer.WriteLine("          <SIT100>" & thisBunt & "</SIT100>")
                writer.WriteLine("          <SIT010>" & thisBunt & "</SIT010>")
                writer.WriteLine("          <SIT001>" & thisBunt & "</SIT001>")
                writer.WriteLine("          <SIT110>" & thisBunt & "</SIT110>")
                writer.WriteLine("          <SIT101>" & thisBunt & "</SIT101>")
                writer.WriteLine("          <SIT011>" & thisBunt & "</SIT011>")
                writer.WriteLine("          <SIT111>" & thisBunt & "</SIT111>")
                writer.WriteLine("          <COUNT>" & thisHRName & "</COUNT>")
                writer.WriteLine("        </STEAL>")
                writer.WriteLine("        <RUN out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
                writer.WriteLine("          <PROFICIENCY>" & thisBunt & "</PROFICIENCY>")
                writer.WriteLine("        </RUN>")
                writer.WriteLine("        <DEFENSE>")
                writer.WriteLine("          <IN001>" & thisBunt & "</IN001>")
                writer.WriteLine("          <IN101>" & thisBunt & "</IN101>")
                writer.WriteLine("          <IN011>" & thisBunt & "</IN011>")
                writer.WriteLine("          <IN111>" & thisBunt & "</IN111>")
                writer.WriteLine("          <POSITIONFIELDERS>" & thisBunt & "</POSITIONFIELDERS>")
                writer.WriteLine("          <HOLD1>" & thisBunt & "</HOLD1>")
                writer.WriteLine("          <HOLD2>" & thisBunt & "</HOLD2>")
                writer.WriteLine("          <HOLD3>" & thisBunt & "</HOLD3>")
                writer.WriteLine("        </DEFENSE>")
                writer.WriteLine("        <PITCHING>")
                writer.WriteLine("          <STARTER>" & thisBunt & "</STARTER>")
                writer.WriteLine("          <CLOSER>" & thisBunt & "</CLOSER>")
                writer.WriteLine("          <IBB>" & thisHRName & "</IBB>")
                writer.WriteLine("        </PITCHING>")
                writer.WriteLine("      </COACH>")
                writer.WriteLine("    </TEAMDATA>")
            Next

            ' Draft of 100 rounds; the manual attribute and each ROUND hold the 101-zero list.
            writer.WriteLine("    <DRAFT manual=""" & thisBaseNoP & """>")
            For i = 1 To 100
                writer.WriteLine("      <ROUND num=""" & i.ToString & """>" & thisBaseNoP & "</ROUND>")
            Next
            writer.WriteLine("    </DRAFT>")
            writer.WriteLine("  </LEAGUE>")
            ' Schedule block with the season, the dates computed earlier, and PLAYTHROUGH 365. The
            ' BEGINDATE and ENDDATE text comes from Date.ToString, so its format follows the
            ' current culture of the machine.
            writer.WriteLine("  <SCHEDDATA jump=""1"">")
            writer.WriteLine("    <SEASON>" & thisYear & "</SEASON>")
            writer.WriteLine("    <BEGINDATE>" & thisBeginYr.ToString & "</BEGINDATE>")
            writer.WriteLine("    <ENDDATE>" & thisEndYr.ToString & "</ENDDATE>")
            writer.WriteLine("    <FIRSTGAME>1</FIRSTGAME>")
            writer.WriteLine("    <PLAYTHROUGH>365</PLAYTHROUGH>")
            ' One TODAY entry per day, numbered from 1, dated start plus (i - 1) days: day 1 is 1
            ' January and day 365 is 31 December in a 365-day year. In a leap year day 365 is 30
            ' December, and ENDDATE is still 1 January of the next year.
            For i = 1 To 365
                writer.WriteLine("    <TODAY NUM=""" & i.ToString & """ THISDATE=""" & thisBeginYr.AddDays(i - 1).ToString & """></TODAY>")
            Next
            writer.WriteLine("  </SCHEDDATA>")
            ' A second schedule block written identically to the first, so both start in the same
            ' state.
            writer.WriteLine("  <SCHEDDATAB jump=""1"">")
            writer.WriteLine("    <SEASON>" & thisYear & "</SEASON>")
            writer.WriteLine("    <BEGINDATE>" & thisBeginYr.ToString & "</BEGINDATE>")
            writer.WriteLine("    <ENDDATE>" & thisEndYr.ToString & "</ENDDATE>")
            writer.WriteLine("    <FIRSTGAME>1</FIRSTGAME>")
            writer.WriteLine("    <PLAYTHROUGH>365</PLAYTHROUGH>")
            For i = 1 To 365
                writer.WriteLine("    <TODAY NUM=""" & i.ToString & """ THISDATE=""" & thisBeginYr.AddDays(i - 1).ToString & """></TODAY>")
            Next
            writer.WriteLine("  </SCHEDDATAB>")
            ' One template player numbered 1 with empty names and zeroed ratings; the fielding
            ' position flags in the PLAYERDATA attributes are all 1.
            writer.WriteLine("  <PLAYERDATA hit=""1"" pit=""1"" fld1=""1"" fld2=""1"" fld3=""1"" fld4=""1"" fld5=""1"" fld6=""1"" fld7=""1"" fld8=""1"" fld9=""1"">")
            writer.WriteLine("    <PLAYER num=""1"" first="""" last="""" MLB="""" MLB2="""" MLB3="""" pos1=""0"" pos2=""0"" pos3=""0"" pos4=""0"" pos5=""0"" pos6=""0"" pos7=""0"" pos8=""0"" pos9=""0"" retro="""" bats="""" throws="""" arm=""0"" status1=""A"" status2=""A"" status3=""A"" status4=""A"" status5=""A"" inj=""+0"" league="""" season="""" age=""0"" armC=""+5"">")
            ' COUNT and COUNTB have one attribute for each balls-strikes pair from 0-0 to 3-2 plus
            ' cpit, all zero.
            writer.WriteLine("      <COUNT c0-0=""0"" c0-1=""0"" c0-2=""0"" c1-0=""0"" c1-1=""0"" c1-2=""0"" c2-0=""0"" c2-1=""0"" c2-2=""0"" c3-0=""0"" c3-1=""0"" c3-2=""0"" cpit=""0""></COUNT>")
            writer.WriteLine("      <COUNTB c0-0=""0"" c0-1=""0"" c0-2=""0"" c1-0=""0"" c1-1=""0"" c1-2=""0"" c2-0=""0"" c2-1=""0"" c2-2=""0"" c3-0=""0"" c3-1=""0"" c3-2=""0"" cpit=""0""></COUNTB>")
            writer.WriteLine("      <MATCH LPw=""0"" LP=""0"" LC=""0"" L1B=""0"" L2B=""0"" L3B=""0"" LSS=""0"" LLF=""0"" LCF=""0"" LRF=""0"" LvsP=""0"" LPrk=""0"" RPw=""0"" RP=""0"" RC=""0"" R1B=""0"" R2B=""0"" R3B=""0"" RSS=""0"" RLF=""0"" RCF=""0"" RRF=""0"" RvsP=""0"" RPrk=""0""></MATCH>")
            writer.WriteLine("      <PITCH hold=""+0"" clutch=""+0"" enduranceRelief=""0"" enduranceStart=""0"" pitchCountRelief=""0"" pitchCountStart=""0"" closer=""+0"" bb1="""" bb2="""">")
            writer.WriteLine("        <vsLHBFast>" & thisHRName & "</vsLHBFast>")
            writer.WriteLine("        <vsLHBBrk>" & thisHRName & "</vsLHBBrk>")
            writer.WriteLine("        <vsRHBFast>" & thisHRName & "</vsRHBFast>")
            writer.WriteLine("        <vsRHBBrk>" & thisHRName & "</vsRHBBrk>")
            writer.WriteLine("        <STATSvsLHB>" & thisBaseNoP & "</STATSvsLHB>")
            writer.WriteLine("        <STATSvsRHB>" & thisBaseNoP & "</STATSvsRHB>")
            writer.WriteLine("      </PITCH>")
            writer.WriteLine("      <HIT run=""0"" jump=""0"" steal=""0"" clutch=""+0"" LPull=""+0"" RPull=""+0"">")
            writer.WriteLine("        <vsLHP>" & thisHRName & "</vsLHP>")
            writer.WriteLine("        <vsLIF>" & thisHRName & "</vsLIF>")
            writer.WriteLine("        <vsLOF>" & thisHRName & "</vsLOF>")
            writer.WriteLine("        <vsLPwr>" & thisHRName & "</vsLPwr>")
            writer.WriteLine("        <vsRHP>" & thisHRName & "</vsRHP>")
            writer.WriteLine("        <vsRIF>" & thisHRName & "</vsRIF>")
            writer.WriteLine("        <vsROF>" & thisHRName & "</vsROF>")
            writer.WriteLine("        <vsRPwr>" & thisHRName & "</vsRPwr>")
            writer.WriteLine("        <Bunt>" & thisHRName & "</Bunt>")
            writer.WriteLine("        <HnR>" & thisHRName & "</HnR>")
            writer.WriteLine("        <STATSvsLHP>" & thisBaseLine & "</STATSvsLHP>")
            writer.WriteLine("        <STATSvsRHP>" & thisBaseLine & "</STATSvsRHP>")
            writer.WriteLine("        <STATSLg>" & thisBaseLine & "</STATSLg>")
            writer.WriteLine("      </HIT>")
            writer.WriteLine("      <FIELD>")
            writer.WriteLine("       <POS pos=""1"">" & thisHRName & "</POS>")
            ' Only positions 2, 7, 8 and 9 carry armByPos, and position 2 also carries callGame;
            ' every POS row takes the 13-zero list.
            writer.WriteLine("       <POS pos=""2"" callGame=""+0"" armByPos=""+5"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""3"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""4"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""5"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""6"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""7"" armByPos=""+5"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""8"" armByPos=""+5"">" & thisHRName & "</POS>")
            writer.WriteLine("       <POS pos=""9"" armByPos=""+5"">" & thisHRName & "</POS>")
            writer.WriteLine("       <STATS pos=""1"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""2"" cERA=""0"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""3"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""4"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""5"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""6"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""7"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""8"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("       <STATS pos=""9"">" & thisBasicPts & "</STATS>")
            writer.WriteLine("      </FIELD>")
            ' ERA is written as the text NaN, not 0, while every other career figure is 0.
            writer.WriteLine("      <STATS ERA=""NaN"" G=""0"" IP=""0"" GS=""0"" W=""0"" L=""0"" SV=""0"" HA=""0"" BBA=""0"" SOA=""0"" HRA=""0"" AVG=""0"" OBP=""0"" SLG=""0"" OPS=""0"" AB=""0"" DO=""0"" TR=""0"" HR=""0"" RBI=""0"" SB=""0"" CS=""0"" BB=""0"" SO=""0""></STATS>")
            writer.WriteLine("      <NOTES></NOTES>")
            writer.WriteLine("    </PLAYER>")
            writer.WriteLine("  </PLAYERDATA>")
            writer.WriteLine("  <STATSDATA notes="""">")
            writer.WriteLine("    <TEAMDATA>")
            ' Stats rows for the same 80 team numbers, each with an 11-zero streak attribute and a
            ' 401-zero STATS list.
            For i = 1 To 80
                writer.WriteLine("      <TEAM num=""" & i.ToString & """ name="""" teaminitials="""" streak=""" & thisBunt & """ lastcompiled=""1"">")
                writer.WriteLine("        <STATS>" & thisBaseLine & "</STATS>")
                writer.WriteLine("      </TEAM>")
            Next
            writer.WriteLine("    </TEAMDATA>")
            writer.WriteLine("    <PLAYERDATA>")
            ' The loop runs once, matching the single template player written in PLAYERDATA above.
            For i = 1 To 1
                writer.WriteLine("      <STATS num=""" & i.ToString & """ first="""" last="""" retro="""" team=""0"">")
                writer.WriteLine("        <TOTAL>" & thisBaseLine & "</TOTAL>")
                writer.WriteLine("      </STATS>")
            Next
            writer.WriteLine("    </PLAYERDATA>")
            writer.WriteLine("    <LGDATA>")
            writer.WriteLine("      <STATS>" & thisBaseLine & "</STATS>")
            writer.WriteLine("    </LGDATA>")
            writer.WriteLine("  </STATSDATA>")
            writer.WriteLine("</LEAGUEDATA>")
            ' Close flushes the buffered text and releases the file; the Load just below reads the
            ' same path and needs the complete content.
            writer.Close()
            ' Adds the team and league STATS nodes (actual figures) that the compare views and
            ' the importer read, as the meld file's create path does.
            Dim doc As New Xml.XmlDocument
            ' Parses the file just written, so any text that makes the XML malformed throws here,
            ' after the file already exists on disk.
            doc.Load(outPath)
            UpdateBBFile(doc, outPath, tbTxtInfo, ProgressBar1)
            ' The message tells the user the file is not opened by this method; it has to be
            ' opened from the home screen.
            MsgBox("The new file, " & outPath & ", has been created.  In order to use the file, return to the home screen and open it.")
        End If
    End Sub
End Class
