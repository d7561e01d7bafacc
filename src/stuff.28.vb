' Creates and maintains player records in the shared XML league document xmlBB, then writes the
' whole document back to BBFile through SaveBBFile. CreateNewPlayer adds a fully defaulted PLAYER
' element under PLAYERDATA and a matching STATS entry under STATSDATA, both numbered by the
' incremented PlayerLast. CreatePlayerStatEntry builds only the STATSDATA side for an existing
' player, copying that player's name, retro and MLB values into it. UpdateRetroVsDatabaseIDs
' repoints team roster entries at player numbers by matching retro strings against ExtractRetro
' for every player. Every lookup uses positional XPath predicates, so an element's position among
' its siblings must equal its player number.
Imports System.Xml
Imports System.IO

Partial Module stuff

    ''' <summary>
    ''' Builds the whole default tree for one new player: attributes, then COUNT, COUNTB, MATCH,
    ''' PITCH, HIT, FIELD, STATS and NOTES, then the STATSDATA entry, and saves. Each child is
    ''' appended in that order, so later code that walks children by position sees this layout.
    ''' </summary>
    Public Sub CreateNewPlayer()

        'Create new blank player record at end of actual player data

        Dim i As Short
        Dim parentNode As Xml.XmlElement
        Dim childNode As Xml.XmlElement
        Dim tempS As String = ""

        ' PlayerLast is raised before anything is built, so every later PLAYER[PlayerLast] lookup
        ' targets the new record, and PlayerCurrentRecord points the rest of the program at it.
        PlayerLast = PlayerLast + 1
        PlayerCurrentRecord = PlayerLast

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA")
        childNode = xmlBB.CreateElement("PLAYER")
        ' num duplicates the position the element will take. With 250 existing players it becomes
        ' "251".
        childNode.SetAttribute("num", PlayerLast.ToString)
        childNode.SetAttribute("first", "")
        childNode.SetAttribute("last", "")

        childNode.SetAttribute("MLB", "")
        childNode.SetAttribute("MLB2", "")
        childNode.SetAttribute("MLB3", "")

        childNode.SetAttribute("pos1", "")
        childNode.SetAttribute("pos2", "")
        childNode.SetAttribute("pos3", "")
        childNode.SetAttribute("pos4", "")
        childNode.SetAttribute("pos5", "")
        childNode.SetAttribute("pos6", "")
        childNode.SetAttribute("pos7", "")
        childNode.SetAttribute("pos8", "")
        childNode.SetAttribute("pos9", "")

        childNode.SetAttribute("retro", "")

        childNode.SetAttribute("bats", "")
        childNode.SetAttribute("throws", "")
        ' Adjustment-style values are stored as signed strings such as "+0", not bare numbers, and
        ' arm, inj, armC and the HIT attributes all follow that format.
        childNode.SetAttribute("arm", "+0")

        childNode.SetAttribute("status1", "A")
        childNode.SetAttribute("status2", "A")
        childNode.SetAttribute("status3", "A")
        childNode.SetAttribute("status4", "A")
        childNode.SetAttribute("status5", "A")
        childNode.SetAttribute("inj", "+0")

        childNode.SetAttribute("league", "")
        childNode.SetAttribute("season", "")
        childNode.SetAttribute("age", "")
        childNode.SetAttribute("armC", "+5")

        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'COUNT

        tempS = ""
        ' 0 To 12 runs 13 times, giving thirteen "0~" fields (26 characters, with a trailing
        ' tilde). COUNT and COUNTB do not use it; the four PITCH vs elements below do.
        For i = 0 To 12
            tempS = tempS & "0~"
        Next

        ' PLAYER[n] is a 1-based position among PLAYER siblings, so this finds the element just
        ' appended only if PLAYERDATA held exactly PlayerLast - 1 players before. For example,
        ' with 250 players, PLAYER[251] is the new one.
        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        childNode = xmlBB.CreateElement("COUNT")
        ' The twelve cX-Y names cover X from 0 to 3 and Y from 0 to 2. cpit is a thirteenth
        ' attribute, and all thirteen start at "0".
        childNode.SetAttribute("c0-0", "0")
        childNode.SetAttribute("c0-1", "0")
        childNode.SetAttribute("c0-2", "0")
        childNode.SetAttribute("c1-0", "0")
        childNode.SetAttribute("c1-1", "0")
        childNode.SetAttribute("c1-2", "0")
        childNode.SetAttribute("c2-0", "0")
        childNode.SetAttribute("c2-1", "0")
        childNode.SetAttribute("c2-2", "0")
        childNode.SetAttribute("c3-0", "0")
        childNode.SetAttribute("c3-1", "0")
        childNode.SetAttribute("c3-2", "0")
        childNode.SetAttribute("cpit", "0")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'COUNTB

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        ' COUNTB gets exactly the same attribute names and zero values as COUNT.
        childNode = xmlBB.CreateElement("COUNTB")
        childNode.SetAttribute("c0-0", "0")
        childNode.SetAttribute("c0-1", "0")
        childNode.SetAttribute("c0-2", "0")
        childNode.SetAttribute("c1-0", "0")
        childNode.SetAttribute("c1-1", "0")
        childNode.SetAttribute("c1-2", "0")
        childNode.SetAttribute("c2-0", "0")
        childNode.SetAttribute("c2-1", "0")
        childNode.SetAttribute("c2-2", "0")
        childNode.SetAttribute("c3-0", "0")
        childNode.SetAttribute("c3-1", "0")
        childNode.SetAttribute("c3-2", "0")
        childNode.SetAttribute("cpit", "0")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'MATCH

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        ' The L-prefixed and R-prefixed attribute sets mirror each other, with twelve names each,
        ' all zero.
        childNode = xmlBB.CreateElement("MATCH")
        childNode.SetAttribute("LPw", "0")
        childNode.SetAttribute("LP", "0")
        childNode.SetAttribute("LC", "0")
        childNode.SetAttribute("L1B", "0")
        childNode.SetAttribute("L2B", "0")
        childNode.SetAttribute("L3B", "0")
        childNode.SetAttribute("LSS", "0")
        childNode.SetAttribute("LLF", "0")
        childNode.SetAttribute("LCF", "0")
        childNode.SetAttribute("LRF", "0")
        childNode.SetAttribute("LvsP", "0")
        childNode.SetAttribute("LPrk", "0")
        childNode.SetAttribute("RPw", "0")
        childNode.SetAttribute("RP", "0")
        childNode.SetAttribute("RC", "0")
        childNode.SetAttribute("R1B", "0")
        childNode.SetAttribute("R2B", "0")
        childNode.SetAttribute("R3B", "0")
        childNode.SetAttribute("RSS", "0")
        childNode.SetAttribute("RLF", "0")
        childNode.SetAttribute("RCF", "0")
        childNode.SetAttribute("RRF", "0")
        childNode.SetAttribute("RvsP", "0")
        childNode.SetAttribute("RPrk", "0")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'PITCH

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        ' bb1 and bb2 start as the literal "none" rather than an empty string or zero.
        childNode = xmlBB.CreateElement("PITCH")
        childNode.SetAttribute("hold", "+0")
        childNode.SetAttribute("clutch", "0")
        childNode.SetAttribute("enduranceRelief", "0")
        childNode.SetAttribute("enduranceStart", "0")
        childNode.SetAttribute("pitchCountRelief", "0")
        childNode.SetAttribute("pitchCountStart", "0")
        childNode.SetAttribute("closer", "0")
        childNode.SetAttribute("bb1", "none")
        childNode.SetAttribute("bb2", "none")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'PITCH - vsBats

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/PITCH")
        ' PITCH is re-selected by path before each append. The same element comes back each time,
        ' so the four vs elements become its children in this order after the PITCH attributes.
        childNode = xmlBB.CreateElement("vsLHBFast")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/PITCH")
        childNode = xmlBB.CreateElement("vsLHBBrk")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/PITCH")
        childNode = xmlBB.CreateElement("vsRHBFast")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/PITCH")
        childNode = xmlBB.CreateElement("vsRHBBrk")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'PITCH - STATS

        tempS = ""
        ' 0 To 80 yields 81 "0~" fields (162 characters). Both PITCH STATS elements share this
        ' string.
        For i = 0 To 80
            tempS = tempS & "0~"
        Next

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/PITCH")
        childNode = xmlBB.CreateElement("STATSvsLHB")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/PITCH")
        childNode = xmlBB.CreateElement("STATSvsRHB")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'HIT

        tempS = ""
        ' tempS is rebuilt to thirteen fields here because it still holds the 81-field stats
        ' string from PITCH.
        For i = 0 To 12
            tempS = tempS & "0~"
        Next

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        childNode = xmlBB.CreateElement("HIT")
        childNode.SetAttribute("run", "+0")
        childNode.SetAttribute("jump", "+0")
        childNode.SetAttribute("steal", "+0")
        childNode.SetAttribute("clutch", "+0")
        childNode.SetAttribute("LPull", "+0")
        childNode.SetAttribute("RPull", "+0")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'HIT - vsPitch

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        ' The eight vs split tables, plus Bunt and HnR below, all take the same thirteen-field
        ' zero string.
        childNode = xmlBB.CreateElement("vsLHP")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsLIF")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsLOF")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsLPwr")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsRHP")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsRIF")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsROF")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("vsRPwr")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'HIT - Bunt

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("Bunt")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'HIT - HnR

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("HnR")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'HIT - STATS

        tempS = ""
        ' Rebuilt to 81 fields for STATSvsLHP, STATSvsRHP and STATSLg, matching the PITCH STATS
        ' length.
        For i = 0 To 80
            tempS = tempS & "0~"
        Next

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("STATSvsLHP")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("STATSvsRHP")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'HIT - STATSLg

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/HIT")
        childNode = xmlBB.CreateElement("STATSLg")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'FIELD

        tempS = ""
        ' FIELD POS entries use thirteen fields, so the 81-field string from HIT STATS must be
        ' replaced first.
        For i = 0 To 12
            tempS = tempS & "0~"
        Next

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        childNode = xmlBB.CreateElement("FIELD")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        ' Creates nine POS children tagged pos "1" to "9". Every one gets armByPos.
        For i = 1 To 9
            parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/FIELD")
            childNode = xmlBB.CreateElement("POS")
            childNode.SetAttribute("pos", i.ToString)
            ' Only position 2 carries callGame, so code reading callGame must look at the pos="2"
            ' element.
            If i = 2 Then childNode.SetAttribute("callGame", "+0")
            childNode.SetAttribute("armByPos", "+0")
            childNode.InnerText = tempS
            parentNode.AppendChild(childNode)
        Next

        'FIELD - STATS

        tempS = ""
        ' 0 To 40 gives 41 fields for each per-position STATS element.
        For i = 0 To 40
            tempS = tempS & "0~"
        Next

        ' These STATS elements live under FIELD, one per position. Position 2 alone gets cERA.
        For i = 1 To 9
            parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]/FIELD")
            childNode = xmlBB.CreateElement("STATS")
            childNode.SetAttribute("pos", i.ToString)
            If i = 2 Then childNode.SetAttribute("cERA", "0")
            childNode.InnerText = tempS
            parentNode.AppendChild(childNode)
        Next

        'STATS

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        ' This STATS sits directly under PLAYER and is separate from the FIELD/STATS entries
        ' above. Every attribute starts at "0".
        childNode = xmlBB.CreateElement("STATS")
        childNode.SetAttribute("ERA", "0")
        childNode.SetAttribute("G", "0")
        childNode.SetAttribute("GS", "0")
        childNode.SetAttribute("IP", "0")
        childNode.SetAttribute("W", "0")
        childNode.SetAttribute("L", "0")
        childNode.SetAttribute("SV", "0")
        childNode.SetAttribute("HA", "0")
        childNode.SetAttribute("BBA", "0")
        childNode.SetAttribute("SOA", "0")
        childNode.SetAttribute("HRA", "0")
        childNode.SetAttribute("AVG", "0")
        childNode.SetAttribute("OBP", "0")
        childNode.SetAttribute("SLG", "0")
        childNode.SetAttribute("OPS", "0")
        childNode.SetAttribute("AB", "0")
        childNode.SetAttribute("DO", "0")
        childNode.SetAttribute("TR", "0")
        childNode.SetAttribute("HR", "0")
        childNode.SetAttribute("RBI", "0")
        childNode.SetAttribute("SB", "0")
        childNode.SetAttribute("CS", "0")
        childNode.SetAttribute("BB", "0")
        childNode.SetAttribute("SO", "0")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'NOTES

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & PlayerLast & "]")
        childNode = xmlBB.CreateElement("NOTES")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        'STATS STATS

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA")
        ' The STATSDATA entry is numbered like the PLAYER element, but its name, retro and team
        ' start blank, unlike CreatePlayerStatEntry, which copies them from the player.
        childNode = xmlBB.CreateElement("STATS")
        childNode.SetAttribute("num", PlayerLast.ToString)
        childNode.SetAttribute("first", "")
        childNode.SetAttribute("last", "")
        childNode.SetAttribute("retro", "")
        childNode.SetAttribute("team", "")
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        tempS = ""
        ' 0 To 400 gives 401 "0~" fields for the TOTAL block.
        For i = 0 To 400
            tempS = tempS & "0~"
        Next

        'STATS STATS - TOTAL

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & PlayerLast & "]")
        ' STATS[PlayerLast] is positional as well, so STATSDATA must hold one STATS per player, in
        ' order, for TOTAL to land on the new entry.
        childNode = xmlBB.CreateElement("TOTAL")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

        'SAVE FILE

        SaveBBFile(xmlBB, BBFile)

    End Sub

    ''' <summary>
    ''' Appends a STATSDATA STATS entry for player p with a 401-field zero TOTAL. When p is 0, num
    ''' is "0" and every copied field is blank, and the PLAYER record is not read.
    ''' </summary>
    Public Sub CreatePlayerStatEntry(ByVal p As Short)

        Dim tempP1, tempP2, tempP3, tempP4 As String
        Dim tempS As String = ""
        Dim i As Short
        Dim parentNode As Xml.XmlElement
        Dim childNode As Xml.XmlElement

        If p = 0 Then
            tempP1 = ""
            tempP2 = ""
            tempP3 = ""
            tempP4 = ""
        Else
            ' Values are trimmed before copying. The STATS team attribute is filled from the
            ' player's MLB attribute, not from a team of that name.
            tempP1 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("first").InnerText.Trim
            tempP2 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("last").InnerText.Trim
            tempP3 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("retro").InnerText.Trim
            tempP4 = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]").Attributes("MLB").InnerText.Trim
        End If

        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA")
        childNode = xmlBB.CreateElement("STATS")
        childNode.SetAttribute("num", p.ToString)
        childNode.SetAttribute("first", tempP1)
        childNode.SetAttribute("last", tempP2)
        childNode.SetAttribute("retro", tempP3)
        childNode.SetAttribute("team", tempP4)
        childNode.InnerText = ""
        parentNode.AppendChild(childNode)

        tempS = ""
        For i = 0 To 400
            tempS = tempS & "0~"
        Next

        ' The TOTAL child is attached to the p-th STATS element by position. Entries must
        ' therefore already exist for 1 to p-1, so the new one is number p.
        parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & p & "]")
        childNode = xmlBB.CreateElement("TOTAL")
        childNode.InnerText = tempS
        parentNode.AppendChild(childNode)

    End Sub

    ''' <summary>
    ''' Upper-cases only the first character and leaves the rest unchanged, so "SMITH" stays
    ''' "SMITH". If the result starts with "Mc", the third character is also upper-cased: "mcdonald"
    ''' becomes "Mcdonald", then "McDonald". An empty input returns an empty string, and "mc" alone
    ''' becomes "Mc".
    ''' </summary>
    Public Function Capitalize(ByVal x As String) As String
        Dim y As String
        If Len(x) > 0 Then
            y = UCase(Mid(x, 1, 1)) & Mid(x, 2, Len(x))
            If Mid(y, 1, 2) = "Mc" Then y = "Mc" & UCase(Mid(x, 3, 1)) & Mid(x, 4, Len(x))
        Else
            Return ""
        End If

        Return y

    End Function

    ''' <summary>
    ''' Rewrites roster entries under each team's PLAYERS list so that their player numbers agree
    ''' with their retro attributes. A number is replaced when it is beyond PlayerLast or when the
    ''' player at that number has a different retro. It shows progress in pb, and saves once at the
    ''' end.
    ''' </summary>
    Public Sub UpdateRetroVsDatabaseIDs(ByVal txtInfo As ToolStripTextBox, ByVal pb As ToolStripProgressBar)

        Dim x, i, n As Short
        Dim parentNode As Xml.XmlElement
        Dim newID As Short
        Dim tempRetro As String = ""
        ' The array is dimensioned by PlayerLast, so it holds indices 0 through PlayerLast, one
        ' slot per player number.
        Dim tempRetroList(PlayerLast) As String
        Dim oldID As Short

        txtInfo.Text = "Updating..."

        ' Slot 0 is filled with "0", and the search loops below start at 1, so this slot is never
        ' matched against.
        tempRetroList(0) = "0"

        For x = 1 To PlayerLast
            ' DoEvents lets the form repaint during the long scan. Maximum is set before Value on
            ' every pass, so Value never exceeds it.
            Application.DoEvents()
            pb.Maximum = PlayerLast
            pb.Value = x
            ' Caches each player's retro once, so the roster pass compares strings instead of
            ' calling ExtractRetro up to 100 times per team.
            tempRetroList(x) = ExtractRetro(x)
        Next

        ' The second phase reports progress per team slot, from 1 to 80.
        pb.Maximum = 80
        For i = 1 To 80
            Application.DoEvents()
            pb.Value = i
            ' Team slots whose TeamInitials entry is empty are skipped entirely.
            If TeamInitials(i) <> "" Then
                For x = 1 To 100
                    tempRetro = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & x & "]").Attributes("retro").InnerText.Trim
                    ' Val reads the leading number of the roster text, so blank or non-numeric
                    ' text gives 0, and the entry is left untouched.
                    oldID = Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & x & "]").InnerText.Trim)
                    If oldID <> 0 Then
                        ' This test must come first: tempRetroList has no slot above PlayerLast,
                        ' so the ElseIf below indexes the array only after this branch is ruled
                        ' out.
                        If oldID > PlayerLast Then
                            newID = 0
                            ' A linear scan where the first match wins, so if two players share a
                            ' retro, the lower number is chosen. No match leaves newID at 0.
                            For n = 1 To PlayerLast
                                If tempRetro = tempRetroList(n) Then
                                    newID = n
                                    Exit For
                                End If
                            Next
                            ' A blank or "0" retro always writes 0, even if the scan matched a
                            ' player whose cached retro is also blank.
                            If tempRetro = "0" Or tempRetro = "" Then newID = 0
                            parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & x & "]")
                            parentNode.InnerText = newID.ToString
                        ElseIf tempRetro <> tempRetroList(oldID) Then
                            newID = 0
                            For n = 1 To PlayerLast
                                If tempRetro = tempRetroList(n) Then
                                    newID = n
                                    Exit For
                                End If
                            Next
                            If tempRetro = "0" Or tempRetro = "" Then newID = 0
                            parentNode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & i & "]/PLAYERS/PLAYER[" & x & "]")
                            parentNode.InnerText = newID.ToString
                        End If
                    End If
                Next
            End If
        Next

        ' Clears the status text and progress bar before the save.
        txtInfo.Text = ""
        pb.Value = 0

        SaveBBFile(xmlBB, BBFile)

    End Sub


End Module
