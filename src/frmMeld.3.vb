' Builds a blank league file for a chosen season and makes it the current meld file.
' CreateNewMeldFile asks for a year and turns it into a January 1 start date and a date one year
' later. It then asks for a save path and writes the whole XML skeleton line by line through a
' StreamWriter: a league with eight empty divisions, baselines, 80 team shells, draft rounds, two
' 365-day calendars, one template player and blank statistics. Zero-filled, tilde-separated
' strings built up front are reused for every numeric list, so each kind of list has a fixed
' length. The menu and toolbar handler runs that method, checks the shared xmlBBnew field to see
' whether a new path was set, reloads the file into xmlMeld and passes it to stuff.UpdateBBFile.
Imports System.IO
Imports System.Xml
Imports System.Text
Partial Public Class frmMeld
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing and reports only through message boxes; on success it leaves xmlBBnew
    ''' holding the new path and xmlMeld holding the parsed file, and the click handler below relies
    ''' on that changed path to know a file was made.
    ''' </summary>
    Public Sub CreateNewMeldFile()
        Dim startDate As Date
        Dim endDate As Date
        Dim strSeason As String

        ' Each of these starts empty and is grown by the loops below into a run of "0~" tokens of
        ' a fixed count.
        Dim bl As String = ""
        Dim lu As String = ""
        Dim z3 As String = ""
        Dim appear As String = ""
        Dim defense As String = ""
        Dim temp As String
        ' Short is wide enough for these counters, since the largest bound any loop reaches is
        ' 400.
        Dim w As Short
        Dim i As Short
        Dim j As Short
        Dim sw As StreamWriter
        ' A cancelled InputBox gives an empty string, which goes through the same cleanup and date
        ' conversion as typed text.
        strSeason = InputBox("Input a year for the new file (this will be used to create the calendar).", "Season Year")
        ' Removes spaces and a fixed set of punctuation, one Replace per character; letters,
        ' digits, slashes and dashes are kept. Example: " 2019. " becomes "2019".
        temp = strSeason.Replace(" ", "")
        temp = temp.Replace(".", "")
        temp = temp.Replace("!", "")
        temp = temp.Replace("@", "")
        temp = temp.Replace("#", "")
        temp = temp.Replace("$", "")
        temp = temp.Replace("%", "")
        temp = temp.Replace("^", "")
        temp = temp.Replace("&", "")
        temp = temp.Replace("*", "")
        temp = temp.Replace("(", "")
        temp = temp.Replace(")", "")
        Try
            ' Builds a literal such as "#1/1/2019#" from the cleaned text; temp is what later goes
            ' into both SEASON elements, while the raw input only reaches the season label.
            startDate = CDate("#1/1/" & temp & "#")
            endDate = CDate("#1/1/" & temp & "#")
            ' End is January 1 of the next year, e.g. 1/1/2019 gives 1/1/2020; it is only written
            ' as ENDDATE, and the day slots below are counted without it.
            endDate = endDate.AddYears(1)

        Catch ex As Exception
            ' Any failure in the conversion shows the full exception text and returns before the
            ' save dialog, so xmlBBnew keeps its old value.
            MsgBox(ex.ToString())
            Exit Sub
        End Try

        ' The chosen name becomes the shared xmlBBnew path only when the user confirms the dialog.
        SaveFileDialog1.Filter = "lanleTra Baseball Files|*.X4BB"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            xmlBBnew = SaveFileDialog1.FileName

            ' Each loop runs from 0 to its bound inclusive, so bl gets 401 tokens: after w = 0 it
            ' is "0~", after w = 1 "0~0~", ending as 802 characters with a trailing tilde. By the
            ' same rule lu gets 101, z3 11, appear 13 and defense 41 tokens.
            For w = 0 To 400
                bl = bl & "0" & "~"
            Next

            ' The 101-token list is used only in the draft section.
            For w = 0 To 100
                lu = lu & "0" & "~"
            Next

            For w = 0 To 10
                z3 = z3 & "0" & "~"
            Next
            For w = 0 To 12
                appear = appear & "0" & "~"
            Next

            For w = 0 To 40
                defense = defense & "0" & "~"
            Next

            ' File.CreateText creates the file or overwrites one already at that path, so picking
            ' an existing file replaces its contents.
            sw = File.CreateText(xmlBBnew)

            sw.WriteLine("<?xml version='1.0' encoding='ISO-8859-1'?>")
            sw.WriteLine("<!-- lanleTra Software Baseball File-->")
            ' Root element; every write up to the final closing tag nests inside it, and opening
            ' and closing writes must stay paired for the Load at the end to parse the file.
            sw.WriteLine("<LEAGUEDATA version=""3.1"">")
            sw.WriteLine("  <SEASON>" & temp.Trim() & "</SEASON>")
            ' Stamped with the current year from the system clock, not the season year.
            sw.WriteLine("  <COPYRIGHT>" & System.DateTime.Now.Year.ToString() & "</COPYRIGHT>")
            ' Add League, Divisions
            sw.WriteLine("  <LEAGUE num=""1"" name=""Blank League"" locked=""NO"" initials=""Blk"">")
            ' Eight empty DIVISION slots numbered 1 to 8.
            sw.WriteLine("    <DIVISIONS>")
            sw.WriteLine("      <DIVISION num=""1""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""2""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""3""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""4""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""5""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""6""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""7""></DIVISION>")
            sw.WriteLine("      <DIVISION num=""8""></DIVISION>")
            sw.WriteLine("    </DIVISIONS>")
            ' Add Baselines
            sw.WriteLine("    <BASELINES>")
            sw.WriteLine("      <LGBASELINE>" & bl & "</LGBASELINE>")
            ' The eight SIT elements use suffixes 000 through 111, every combination of three
            ' binary digits, and each holds the 11-token z3 list; the same eight-element block
            ' repeats for HITRUN and STEAL.
            sw.WriteLine("      <BUNT inning=""1"" out1=""8"" proficiency=""0"">")
            sw.WriteLine("        <SIT000>" & z3 & "</SIT000>")
            sw.WriteLine("        <SIT100>" & z3 & "</SIT100>")
            sw.WriteLine("        <SIT010>" & z3 & "</SIT010>")
            sw.WriteLine("        <SIT001>" & z3 & "</SIT001>")
            sw.WriteLine("        <SIT110>" & z3 & "</SIT110>")
            sw.WriteLine("        <SIT101>" & z3 & "</SIT101>")
            sw.WriteLine("        <SIT011>" & z3 & "</SIT011>")
            sw.WriteLine("        <SIT111>" & z3 & "</SIT111>")
            sw.WriteLine("      </BUNT>")
            ' At league level BUNT starts with out1 8 and HITRUN with proficiency 12 and
            ' runnerProficiency 10, while the coach copies written for each team use 0 for these.
            sw.WriteLine("      <HITRUN out1=""0"" proficiency=""12"" runnerProficiency=""10"">")
            sw.WriteLine("        <SIT000>" & z3 & "</SIT000>")
            sw.WriteLine("        <SIT100>" & z3 & "</SIT100>")
            sw.WriteLine("        <SIT010>" & z3 & "</SIT010>")
            sw.WriteLine("        <SIT001>" & z3 & "</SIT001>")
            sw.WriteLine("        <SIT110>" & z3 & "</SIT110>")
            sw.WriteLine("        <SIT101>" & z3 & "</SIT101>")
            sw.WriteLine("        <SIT011>" & z3 & "</SIT011>")
            sw.WriteLine("        <SIT111>" & z3 & "</SIT111>")
            ' COUNT lists take the 13-token appear string rather than z3.
            sw.WriteLine("        <COUNT>" & appear & "</COUNT>")
            sw.WriteLine("      </HITRUN>")

            sw.WriteLine("      <STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
            sw.WriteLine("        <SIT000>" & z3 & "</SIT000>")
            sw.WriteLine("        <SIT100>" & z3 & "</SIT100>")
            sw.WriteLine("        <SIT010>" & z3 & "</SIT010>")
            sw.WriteLine("        <SIT001>" & z3 & "</SIT001>")
            sw.WriteLine("        <SIT110>" & z3 & "</SIT110>")
            sw.WriteLine("        <SIT101>" & z3 & "</SIT101>")
            sw.WriteLine("        <SIT011>" & z3 & "</SIT011>")
            sw.WriteLine("        <SIT111>" & z3 & "</SIT111>")
            sw.WriteLine("        <COUNT>" & appear & "</COUNT>")
            sw.WriteLine("      </STEAL>")

            ' The league RUN element has a tot attribute where the coach copy has proficiency.
            sw.WriteLine("      <RUN out0=""0"" out1=""0"" out2=""0"" tot=""0"">")
            sw.WriteLine("        <PROFICIENCY>" & z3 & "</PROFICIENCY>")
            sw.WriteLine("      </RUN>")
            sw.WriteLine("      <DEFENSE>")
            sw.WriteLine("        <IN001>" & z3 & "</IN001>")
            sw.WriteLine("        <IN101>" & z3 & "</IN101>")
            sw.WriteLine("        <IN011>" & z3 & "</IN011>")
            sw.WriteLine("        <IN111>" & z3 & "</IN111>")
            sw.WriteLine("        <POSITIONFIELDERS>" & z3 & "</POSITIONFIELDERS>")
            sw.WriteLine("        <HOLD1>" & z3 & "</HOLD1>")
            sw.WriteLine("        <HOLD2>" & z3 & "</HOLD2>")
            sw.WriteLine("        <HOLD3>" & z3 & "</HOLD3>")
            sw.WriteLine("      </DEFENSE>")
            sw.WriteLine("      <PITCHING>")
            sw.WriteLine("        <STARTER>" & z3 & "</STARTER>")
            sw.WriteLine("        <CLOSER>" & z3 & "</CLOSER>")
            sw.WriteLine("        <IBB>" & z3 & "</IBB>")
            sw.WriteLine("      </PITCHING>")
            sw.WriteLine("    </BASELINES>")
            ' Initialize Teams
            For w = 1 To 80
                ' Writes 80 team shells numbered 1 to 80, each with the same default options, an
                ' empty stadium, 100 player slots, 10 lineups, a 20-pitcher rotation and its own
                ' coach block; the num attribute and NUMBER element carry the same value.
                sw.WriteLine("    <TEAMDATA num=""" & w.ToString & """ optionInn=""9"" optionDH=""N"" optionFat=""pitches"" optionDress=""25"" optionInj=""Y"">")
                sw.WriteLine("      <TEAMNAME></TEAMNAME>")
                sw.WriteLine("      <TEAMINITIALS retro=""""></TEAMINITIALS>")
                sw.WriteLine("      <CITY></CITY>")
                sw.WriteLine("      <NICKNAME></NICKNAME>")
                sw.WriteLine("      <LEAGUE>1</LEAGUE>")
                sw.WriteLine("      <NUMBER>" & w.ToString() & "</NUMBER>")
                ' Every team starts with colour values 0 and 255.
                sw.WriteLine("      <BGKOLOR>0</BGKOLOR>")
                sw.WriteLine("      <FGKOLOR>255</FGKOLOR>")
                sw.WriteLine("      <HELMET></HELMET>")
                sw.WriteLine("      <LOGO></LOGO>")
                sw.WriteLine("      <STADIUM picFile="""">")
                sw.WriteLine("        <NAME></NAME>")
                sw.WriteLine("        <FENCECOLOR></FENCECOLOR>")
                sw.WriteLine("        <HOT></HOT>")
                sw.WriteLine("        <COLD></COLD>")
                sw.WriteLine("        <WIND></WIND>")
                sw.WriteLine("        <PRECIPITATION></PRECIPITATION>")
                sw.WriteLine("        <TURF></TURF>")
                sw.WriteLine("        <NAME></NAME>")
                ' Fifteen lanes, A through O, each with the value 15 and zeroed attributes.
                sw.WriteLine("        <DIMENSIONS lane=""A"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""B"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""C"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""D"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""E"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""F"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""G"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""H"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""I"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""J"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""K"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""L"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""M"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""N"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <DIMENSIONS lane=""O"" height=""1"" shade=""0"" distance=""0"">15</DIMENSIONS>")
                sw.WriteLine("        <WEATHER StType=""0"">")
                ' One weather entry per month from 1 to 12, all zeroed.
                sw.WriteLine("          <MONTH num=""1"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""2"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""3"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""4"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""5"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""6"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""7"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""8"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""9"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""10"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""11"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("          <MONTH num=""12"" THi=""0"" TLo=""0"" TAvg=""0"" Rain=""0"" Wind=""0""></MONTH>")
                sw.WriteLine("        </WEATHER>")
                sw.WriteLine("      </STADIUM>")
                sw.WriteLine("      <PLAYERS>")
                For i = 1 To 100
                    ' Player slots 1 to 100 all hold 0 and are marked inactive.
                    sw.WriteLine("        <PLAYER num=""" & i.ToString() & """ retro=""0"" active=""N"" fatigue=""0"" sfatigue=""0"" lastplayed=""0"">0</PLAYER>")
                Next i
                sw.WriteLine("      </PLAYERS>")
                sw.WriteLine("      <LINEUPS>")
                For i = 1 To 10
                    ' Ten lineups of nine SLOT entries each, so every team gets 90 slots, all
                    ' holding 0.
                    sw.WriteLine("        <LINEUP num=""" & i.ToString() & """ name="""" freqL=""0"" freqR=""0"" frqL=""0"" frqR=""0"">")
                    For j = 1 To 9
                        sw.WriteLine("          <SLOT num=""" & j.ToString() & """ pos=""0"">0</SLOT>")

                    Next j

                    sw.WriteLine("        </LINEUP>")
                Next i
                sw.WriteLine("      </LINEUPS>")
                ' write rotation slots
                sw.WriteLine("      <ROTATION days=""5"">")
                For i = 1 To 20
                    sw.WriteLine("        <PITCHER num=""" & i.ToString() & """>0</PITCHER>")
                Next i
                sw.WriteLine("      </ROTATION>")
                ' write Coaches
                sw.WriteLine("      <COACH name="""">")
                ' The coach block follows the league BASELINES layout with TMBASELINE in place of
                ' LGBASELINE; the two are written separately, so keeping them alike means editing
                ' both places.
                sw.WriteLine("        <TMBASELINE>" & bl & "</TMBASELINE>")
                sw.WriteLine("        <BUNT inning=""1"" out1=""0"" proficiency=""0"">")
                sw.WriteLine("          <SIT000>" & z3 & "</SIT000>")
                sw.WriteLine("          <SIT100>" & z3 & "</SIT100>")
                sw.WriteLine("          <SIT010>" & z3 & "</SIT010>")
                sw.WriteLine("          <SIT001>" & z3 & "</SIT001>")
                sw.WriteLine("          <SIT110>" & z3 & "</SIT110>")
                sw.WriteLine("          <SIT101>" & z3 & "</SIT101>")
                sw.WriteLine("          <SIT011>" & z3 & "</SIT011>")
                sw.WriteLine("          <SIT111>" & z3 & "</SIT111>")
                sw.WriteLine("        </BUNT>")
                ' The coach HITRUN carries an out2 attribute that the league version lacks.
                sw.WriteLine("        <HITRUN out1=""0"" proficiency=""0"" runnerProficiency=""0"" out2=""0"">")
                sw.WriteLine("          <SIT000>" & z3 & "</SIT000>")
                sw.WriteLine("          <SIT100>" & z3 & "</SIT100>")
                sw.WriteLine("          <SIT010>" & z3 & "</SIT010>")
                sw.WriteLine("          <SIT001>" & z3 & "</SIT001>")
                sw.WriteLine("          <SIT110>" & z3 & "</SIT110>")
                sw.WriteLine("          <SIT101>" & z3 & "</SIT101>")
                sw.WriteLine("          <SIT011>" & z3 & "</SIT011>")
                sw.WriteLine("          <SIT111>" & z3 & "</SIT111>")
                sw.WriteLine("          <COUNT>" & appear & "</COUNT>")
                sw.WriteLine("        </HITRUN>")

                sw.WriteLine("        <STEAL out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
                sw.WriteLine("          <SIT000>" & z3 & "</SIT000>")
                sw.WriteLine("          <SIT100>" & z3 & "</SIT100>")
                sw.WriteLine("          <SIT010>" & z3 & "</SIT010>")
                sw.WriteLine("          <SIT001>" & z3 & "</SIT001>")
                sw.WriteLine("          <SIT110>" & z3 & "</SIT110>")
                sw.WriteLine("          <SIT101>" & z3 & "</SIT101>")
                sw.WriteLine("          <SIT011>" & z3 & "</SIT011>")
                sw.WriteLine("          <SIT111>" & z3 & "</SIT111>")
                sw.WriteLine("          <COUNT>" & appear & "</COUNT>")
                sw.WriteLine("        </STEAL>")

                sw.WriteLine("        <RUN out0=""0"" out1=""0"" out2=""0"" proficiency=""0"">")
                sw.WriteLine("          <PROFICIENCY>" & z3 & "</PROFICIENCY>")
                sw.WriteLine("        </RUN>")
                sw.WriteLine("        <DEFENSE>")
                sw.WriteLine("          <IN001>" & z3 & "</IN001>")
                sw.WriteLine("          <IN101>" & z3 & "</IN101>")
                sw.WriteLine("          <IN011>" & z3 & "</IN011>")
                sw.WriteLine("          <IN111>" & z3 & "</IN111>")
                sw.WriteLine("          <POSITIONFIELDERS>" & z3 & "</POSITIONFIELDERS>")
                sw.WriteLine("          <HOLD1>" & z3 & "</HOLD1>")
                sw.WriteLine("          <HOLD2>" & z3 & "</HOLD2>")
                sw.WriteLine("          <HOLD3>" & z3 & "</HOLD3>")
                sw.WriteLine("        </DEFENSE>")
                sw.WriteLine("        <PITCHING>")
                sw.WriteLine("          <STARTER>" & z3 & "</STARTER>")
                sw.WriteLine("          <CLOSER>" & z3 & "</CLOSER>")
                ' Here IBB gets the 13-token appear list, while the league IBB above gets the
                ' 11-token z3 list.
                sw.WriteLine("          <IBB>" & appear & "</IBB>")
                sw.WriteLine("        </PITCHING>")
                sw.WriteLine("      </COACH>")
                sw.WriteLine("    </TEAMDATA>")
            Next w
            ' write draft slots
            sw.WriteLine("    <DRAFT manual=""" & lu & """>")
            For w = 1 To 100
                sw.WriteLine("      <ROUND num=""" & w.ToString() & """>" & lu & "</ROUND>")
            Next w
            sw.WriteLine("    </DRAFT>")
            sw.WriteLine("  </LEAGUE>")

            'write open schedule slots

            sw.WriteLine("  <SCHEDDATA jump=""1"">")
            ' temp already has its spaces removed, so this matches the trimmed value in the header
            ' SEASON.
            sw.WriteLine("    <SEASON>" & temp & "</SEASON>")
            ' DateTime.ToString uses the current culture's default format, so the stored date text
            ' depends on the machine's regional settings.
            sw.WriteLine("    <BEGINDATE>" & startDate.ToString() & "</BEGINDATE>")
            sw.WriteLine("    <ENDDATE>" & endDate.ToString() & "</ENDDATE>")
            sw.WriteLine("    <FIRSTGAME>1</FIRSTGAME>")
            ' PLAYTHROUGH and the loop below both fix the calendar at 365 days, whatever the
            ' length of the year.
            sw.WriteLine("    <PLAYTHROUGH>365</PLAYTHROUGH>")
            ' write today slot
            For w = 1 To 365
                ' Day w is startDate plus w - 1 days, so NUM 1 is January 1 and NUM 365 is
                ' December 31 in a 365-day year; in a 366-day year NUM 365 lands on December 30.
                sw.WriteLine("    <TODAY NUM=""" & w.ToString & """ THISDATE=""" & startDate.AddDays(w - 1).ToString & """></TODAY>")
            Next
            sw.WriteLine("  </SCHEDDATA>")

            ' write B-game schedule slots

            sw.WriteLine("  <SCHEDDATAB jump=""1"">")
            ' SCHEDDATAB repeats the main schedule header and the same 365 dated TODAY slots.
            sw.WriteLine("    <SEASON>" & temp & "</SEASON>")
            sw.WriteLine("    <BEGINDATE>" & startDate.ToString() & "</BEGINDATE>")
            sw.WriteLine("    <ENDDATE>" & endDate.ToString() & "</ENDDATE>")
            sw.WriteLine("    <FIRSTGAME>1</FIRSTGAME>")
            sw.WriteLine("    <PLAYTHROUGH>365</PLAYTHROUGH>")
            For w = 1 To 365
                sw.WriteLine("    <TODAY NUM=""" & w.ToString & """ THISDATE=""" & startDate.AddDays(w - 1).ToString & """></TODAY>")
            Next

            sw.WriteLine("  </SCHEDDATAB>")

            ' write playerdata opening slot

            sw.WriteLine("  <PLAYERDATA hit=""1"" pit=""1"" fld1=""1"" fld2=""1"" fld3=""1"" fld4=""1"" fld5=""1"" fld6=""1"" fld7=""1"" fld8=""1"" fld9=""1"">")
            ' A single template player, num 1, with empty names and zeroed ratings; the enclosing
            ' hit, pit and fld attributes all start at 1.
            sw.WriteLine("    <PLAYER num=""1"" first="""" last="""" MLB="""" MLB2="""" MLB3="""" pos1=""0"" pos2=""0"" pos3=""0"" pos4=""0"" pos5=""0"" pos6=""0"" pos7=""0"" pos8=""0"" pos9=""0"" retro="""" bats="""" throws="""" arm=""0"" status1=""A"" status2=""A"" status3=""A"" status4=""A"" status5=""A"" inj=""+0"" league="""" season="""" age=""0"" armC=""+5"">")
            ' COUNT and COUNTB each carry one attribute per pair from c0-0 to c3-2, twelve in all,
            ' plus cpit.
            sw.WriteLine("      <COUNT c0-0=""0"" c0-1=""0"" c0-2=""0"" c1-0=""0"" c1-1=""0"" c1-2=""0"" c2-0=""0"" c2-1=""0"" c2-2=""0"" c3-0=""0"" c3-1=""0"" c3-2=""0"" cpit=""0""></COUNT>")
            sw.WriteLine("      <COUNTB c0-0=""0"" c0-1=""0"" c0-2=""0"" c1-0=""0"" c1-1=""0"" c1-2=""0"" c2-0=""0"" c2-1=""0"" c2-2=""0"" c3-0=""0"" c3-1=""0"" c3-2=""0"" cpit=""0""></COUNTB>")
            sw.WriteLine("      <MATCH LPw=""0"" LP=""0"" LC=""0"" L1B=""0"" L2B=""0"" L3B=""0"" LSS=""0"" LLF=""0"" LCF=""0"" LRF=""0"" LvsP=""0"" LPrk=""0"" RPw=""0"" RP=""0"" RC=""0"" R1B=""0"" R2B=""0"" R3B=""0"" RSS=""0"" RLF=""0"" RCF=""0"" RRF=""0"" RvsP=""0"" RPrk=""0""></MATCH>")
            sw.WriteLine("      <PITCH hold=""+0"" clutch=""+0"" enduranceRelief=""0"" enduranceStart=""0"" pitchCountRelief=""0"" pitchCountStart=""0"" closer=""+0"" bb1="""" bb2="""">")
            sw.WriteLine("        <vsLHBFast>" & appear & "</vsLHBFast>")
            sw.WriteLine("        <vsLHBBrk>" & appear & "</vsLHBBrk>")
            sw.WriteLine("        <vsRHBFast>" & appear & "</vsRHBFast>")
            sw.WriteLine("        <vsRHBBrk>" & appear & "</vsRHBBrk>")
            sw.WriteLine("        <STATSvsLHB>" & appear & "</STATSvsLHB>")
            sw.WriteLine("        <STATSvsRHB>" & appear & "</STATSvsRHB>")
            sw.WriteLine("      </PITCH>")
            sw.WriteLine("      <HIT run=""0"" jump=""0"" steal=""0"" clutch=""+0"" LPull=""+0"" RPull=""+0"">")
            sw.WriteLine("        <vsLHP>" & appear & "</vsLHP>")
            sw.WriteLine("        <vsLIF>" & appear & "</vsLIF>")
            sw.WriteLine("        <vsLOF>" & appear & "</vsLOF>")
            sw.WriteLine("        <vsLPwr>" & appear & "</vsLPwr>")
            sw.WriteLine("        <vsRHP>" & appear & "</vsRHP>")
            sw.WriteLine("        <vsRIF>" & appear & "</vsRIF>")
            sw.WriteLine("        <vsROF>" & appear & "</vsROF>")
            sw.WriteLine("        <vsRPwr>" & appear & "</vsRPwr>")
            sw.WriteLine("        <Bunt>" & appear & "</Bunt>")
            sw.WriteLine("        <HnR>" & appear & "</HnR>")
            ' The three hitting stat lists take the 401-token bl string, while the split lists
            ' above take appear.
            sw.WriteLine("        <STATSvsLHP>" & bl & "</STATSvsLHP>")
            sw.WriteLine("        <STATSvsRHP>" & bl & "</STATSvsRHP>")
            sw.WriteLine("        <STATSLg>" & bl & "</STATSLg>")
            sw.WriteLine("      </HIT>")
            sw.WriteLine("      <FIELD>")
            sw.WriteLine("       <POS pos=""1"">" & appear & "</POS>")
            ' Only positions 2, 7, 8 and 9 carry armByPos and only position 2 carries callGame;
            ' the per-position STATS lists below take the 41-token defense string.
            sw.WriteLine("       <POS pos=""2"" callGame=""+0"" armByPos=""+5"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""3"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""4"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""5"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""6"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""7"" armByPos=""+5"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""8"" armByPos=""+5"">" & appear & "</POS>")
            sw.WriteLine("       <POS pos=""9"" armByPos=""+5"">" & appear & "</POS>")
            sw.WriteLine("       <STATS pos=""1"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""2"" cERA=""0"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""3"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""4"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""5"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""6"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""7"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""8"">" & defense & "</STATS>")
            sw.WriteLine("       <STATS pos=""9"">" & defense & "</STATS>")
            sw.WriteLine("      </FIELD>")
            ' ERA starts as the text NaN, while every other total starts at 0.
            sw.WriteLine("      <STATS ERA=""NaN"" G=""0"" IP=""0"" GS=""0"" W=""0"" L=""0"" SV=""0"" HA=""0"" BBA=""0"" SOA=""0"" HRA=""0"" AVG=""0"" OBP=""0"" SLG=""0"" OPS=""0"" AB=""0"" DO=""0"" TR=""0"" HR=""0"" RBI=""0"" SB=""0"" CS=""0"" BB=""0"" SO=""0""></STATS>")
            sw.WriteLine("      <NOTES></NOTES>")
            sw.WriteLine("    </PLAYER>")
            sw.WriteLine("  </PLAYERDATA>")

            ' Add Blank Stats
            sw.WriteLine("  <STATSDATA notes="""">")
            'team data
            sw.WriteLine("    <TEAMDATA>")
            For w = 1 To 80
                ' Stats rows for teams 1 to 80 match the team shells by number; streak gets the
                ' 11-token z3 list and STATS the 401-token bl list.
                sw.WriteLine("      <TEAM num=""" & w.ToString() & """ name="""" teaminitials="""" streak=""" & z3 & """ lastcompiled=""1"">")
                sw.WriteLine("        <STATS>" & bl & "</STATS>")
                sw.WriteLine("      </TEAM>")
            Next w
            sw.WriteLine("    </TEAMDATA>")
            'player data
            sw.WriteLine("    <PLAYERDATA>")
            ' This loop runs once and writes the stats row for the single template player.
            For w = 1 To 1
                sw.WriteLine("      <STATS num=""" & w.ToString() & """ first="""" last="""" retro="""" team=""0"">")
                sw.WriteLine("        <TOTAL>" & bl & "</TOTAL>")
                sw.WriteLine("      </STATS>")

            Next w
            sw.WriteLine("    </PLAYERDATA>")

            'lg data

            sw.WriteLine("    <LGDATA>")
            ' League-wide stats also use the 401-token bl list.
            sw.WriteLine("      <STATS>" & bl & "</STATS>")
            sw.WriteLine("    </LGDATA>")

            sw.WriteLine("  </STATSDATA>")

            sw.WriteLine("</LEAGUEDATA>")
            ' Closing flushes the writer, so the file is complete on disk before Load reads it
            ' back.
            sw.Close()
            ' Parses the new file into the shared xmlMeld document; this call sits outside the Try
            ' above, so a parse error goes up to the caller.
            xmlMeld.Load(xmlBBnew)
            lblMeldFile.Text = "Meld File: " & xmlBBnew
            ' The label shows the raw input, not the cleaned temp value.
            lblMeldSeason.Text = strSeason
            MsgBox("The new meld file, " & xmlBBnew & ", has been created.  You may now begin Sourcing players and teams.")

        Else
            ' Cancelling the dialog leaves xmlBBnew and xmlMeld as they were.
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' One handler serves both the menu item and the toolbar button.
    ''' </summary>
    Private Sub CreateNewMeldFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateNewMeldFileToolStripMenuItem.Click, tbBtnCreateNewFile.Click
        ' The previous path is kept so the handler can tell afterwards whether CreateNewMeldFile
        ' assigned a new one.
        Dim oldFile As String = xmlBBnew
        ' The info box is set before the check, so it shows the current path even when no file was
        ' created.
        CreateNewMeldFile() : tbTxtInfo.Text = xmlBBnew
        ' Picking the same path as the current file also counts as unchanged, so the reload and
        ' update below are skipped.
        If xmlBBnew = oldFile Then Exit Sub     'no new file: year rejected or dialog cancelled
        ' Copies the path back from the text box, which holds the value just assigned to it.
        xmlBBnew = tbTxtInfo.Text
        lblMeldFile.Text = "Meld File: " & xmlBBnew
        Try
            ' Loads the file again after CreateNewMeldFile already did; on failure both the short
            ' notice and the full exception text are shown and the update step is skipped.
            xmlMeld.Load(xmlBBnew)
        Catch ex As Exception
            MsgBox("Issue loading file")
            MsgBox(ex.ToString)
            Exit Sub

        End Try

        ' Passes the loaded document, its path, the info box and the progress bar to
        ' stuff.UpdateBBFile; this runs only through this handler, not when CreateNewMeldFile is
        ' called on its own.
        stuff.UpdateBBFile(xmlMeld, xmlBBnew, tbTxtInfo, ProgressBar1)
        ' The user sees this confirmation after the one CreateNewMeldFile has already shown.
        MsgBox("The new meld file, " & vbCrLf & vbCrLf & xmlBBnew & vbCrLf & vbCrLf & " has been created and is ready to begin sourcing players and teams.")
    End Sub

End Class
