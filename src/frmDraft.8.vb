Partial Public Class frmDraft
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Imports an exported roster file into xmlBB. Tm = 0 imports the whole league: name, initials,
    ''' 8 divisions, all 80 teams by position, the 365-day schedule and all statistics. Tm &gt; 0
    ''' imports only the first team in the file, into the slot whose initials match it. Nothing is
    ''' written until the file has loaded and its league name and season match.
    ''' </summary>
    Public Sub ImportAll(ByVal Tm As Short)
        ' The export is loaded into its own XmlDocument and is only read from. Values pass into
        ' xmlBB as text and attribute strings, never as nodes, so no node owned by this document
        ' is ever inserted into the league data.
        Dim xmlEXPORT As New System.Xml.XmlDocument
        ' NextAction holds the 1-based position of the export game being copied in the schedule
        ' phase, or 0 once the day's games run out. Int16 easily holds the 50 it can reach.
        Dim NextAction As Int16
        Dim TeamFileName As String = ""
        ' count1 indexes the fixed-size child lists, of which the largest is the 100 players, and
        ' the up-to-50 games of a day in the schedule phase, so Int16 is wide enough for every use
        ' here.
        Dim count1 As Int16
        ' SelectSingleNode and AppendChild return XmlNode, and storing the result in these
        ' XmlElement variables converts it implicitly, so each selected node is expected to be an
        ' element. A path that matches nothing leaves the variable Nothing, and the next member
        ' access on it throws.
        Dim NewNodePointer, EXPOINTER1, EXPOINTER2, NewGame As System.Xml.XmlElement
        ' PlayDate receives the trimmed text of one export GAME element, which then becomes the
        ' text of the new league GAME. It carries whatever the file holds, not a parsed date.
        Dim PlayDate As String
        ' Holds the OpenFileDialog result. Only Cancel is tested, so any other result carries on
        ' with the chosen file name.
        Dim result As DialogResult

        ' y indexes the 9 SLOT children inside one lineup, in both the league and single-team
        ' branches.
        Dim y As Int16
        ' t1 is reused for the initials search, the division loop, the team loop, the schedule
        ' days and both statistics loops. In single-team mode the branch after the search reads t1
        ' as the matched slot, so nothing between the search and that branch may assign it. The
        ' division loop, which does assign t1, is skipped in that mode because Tm is no longer 0.
        Dim t1 As Int16
        ' These bounds feed the For loop of the league branch. They are fixed here from the Tm
        ' passed in, before the initials search can replace Tm.
        Dim loopstop1, loopstop2 As Int16

        PlayDate = ""
        If Tm = 0 Then
            ' With Tm = 0 the league branch walks slots 1 through 80, so both documents must hold
            ' at least 80 TEAMDATA elements in matching order.
            loopstop1 = 1
            loopstop2 = 80
        Else
            loopstop1 = Tm
            loopstop2 = Tm
        End If

        ' Only files with the .X4BBRST extension are offered.
        OpenFileDialog1.Filter = "RENMEFEN BB Roster Files|*.X4BBRST"
        ' ShowDialog blocks until the user closes the dialog, and the filter set just above limits
        ' the listing to roster files.
        result = OpenFileDialog1.ShowDialog()
        ' Cancelling returns before the league data is touched.
        If result = Windows.Forms.DialogResult.Cancel Then
            ' Returning here leaves OpenFileDialog1 with the roster filter still set, because the
            ' dialog is a form member that keeps its properties between calls.
            Return
        End If
        ' FileName is the full path chosen in the dialog, and it is passed unchanged to
        ' XmlDocument.Load.
        TeamFileName = OpenFileDialog1.FileName

        ' Only the Load call is guarded. An exception from any later step, such as a missing node
        ' in either document, leaves ImportAll with the writes made so far still in xmlBB, the
        ' wait cursor still set and the progress bar where it stopped. Once the schedule phase has
        ' begun, some of those writes may already be saved to BBFile by the game-removal loop.
        Try
            ' A file that cannot be read or parsed shows the error text and returns with nothing
            ' changed.
            xmlEXPORT.Load(TeamFileName)
        Catch Exc1 As Exception
            ' Shows the exception's own message, for example the line and position an XmlException
            ' reports for malformed XML.
            MsgBox(Exc1.Message)
            ' The wait cursor has not been set yet, so nothing needs resetting on this return.
            Return
        End Try

        ' Both sides are trimmed before comparing, so surrounding whitespace never causes a
        ' rejection; any other difference, including case, does. A mismatch returns before any
        ' data changes. The export must contain LEAGUENAME, otherwise the property access throws.
        If Not xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE").Attributes("name").InnerText.Trim = _
                xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/LEAGUENAME").InnerText.Trim Then
            ' The message quotes the trimmed league name read from the file, so the user can see
            ' which league the export was made for.
            MsgBox("This file was not constructed for this league.  It was created for league: " & _
                   xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/LEAGUENAME").InnerText.Trim)
            ' Nothing has been written to xmlBB at this point, and the cursor is still the default
            ' one.
            Return
        End If
        ' This is a text comparison, not a numeric one, so "05" and "5" count as different
        ' seasons.
        If Not xmlBB.SelectSingleNode("/LEAGUEDATA/SEASON").InnerText.Trim = _
            xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SEASON").InnerText.Trim Then
            ' This follows the same pattern as the league check: the file's SEASON text is quoted,
            ' and xmlBB is still untouched.
            MsgBox("This file was not constructed for this season.  It was created for season: " & _
                   xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SEASON").InnerText.Trim)
            ' Returns before the initials search and before any write.
            Return
        End If

        ' Slots 1 to 80 are searched for the initials of TEAMDATA[1], the only team read from the
        ' file in this mode.
        If Tm > 0 Then
            ' The search starts at slot 1. TeamInitials is read for indices 1 through 80, one per
            ' league slot.
            t1 = 1
            Do
                ' The stored initials are compared as they stand, without trimming, while the file
                ' side is trimmed. A stored value with surrounding spaces therefore never matches.
                ' For example, a stored "ABC" matches a file value of " ABC ", but a stored " ABC"
                ' does not. The file's TEAMINITIALS node is selected again on every pass.
                If TeamInitials(t1) = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/TEAMINITIALS").InnerText.Trim Then
                    ' Tm is replaced by the slot whose initials match, so a nonzero argument only
                    ' selects single-team mode; the file decides which team is written. If
                    ' initials repeat, the lowest matching slot wins.
                    Tm = t1
                    ' Exit Do leaves t1 on the matched slot, and the single-team branch reads t1
                    ' again when it writes the coach settings.
                    Exit Do
                End If
                ' After slot 80 fails to match, t1 becomes 81 and the Loop Until condition ends
                ' the search.
                t1 = t1 + 1
            Loop Until t1 > 80
            ' t1 exceeds 80 only when the loop ran past the last slot without Exit Do, meaning no
            ' team matched.
            If t1 > 80 Then
                ' This is reached only when no slot matched. The message shows the initials read
                ' from the file's first team.
                MsgBox("This file was not constructed for this team.  It was created for team number: " & _
                   xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/TEAMINITIALS").InnerText.Trim)
                ' After this return xmlBB is unchanged, and Tm still holds the value passed in,
                ' because it is replaced only on a match.
                Return
            End If
        End If

        ' The wait cursor is set only after every check has passed, so the early returns above
        ' leave the cursor unchanged.
        Me.Cursor = Cursors.WaitCursor
        ' League name, initials and divisions change only in league mode. A single-team import
        ' keeps the current league's identity.
        If Tm = 0 Then
            ' The LEAGUE element of xmlBB keeps the league name and initials as attributes, not as
            ' child elements.
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE")
            ' The earlier check already proved that the trimmed names are equal, so this write
            ' only strips surrounding whitespace from the stored name. The initials on the next
            ' line take whatever the file holds.
            EXPOINTER1.SetAttribute("name", xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/LEAGUENAME").InnerText.Trim)
            EXPOINTER1.SetAttribute("initials", xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/LEAGUEINITIALS").InnerText.Trim)

            ' Exactly 8 divisions are copied by position, so both documents need at least 8
            ' DIVISION nodes.
            t1 = 1
            ' t1 runs from 1 to 8. DIVISION[t1] in the league receives the trimmed text of
            ' DIVISION[t1] in the file, and assigning InnerText replaces anything the league node
            ' held before.
            Do
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/DIVISIONS/DIVISION[" & t1 & "]")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/DIVISIONS/DIVISION[" & t1 & "]").InnerText.Trim
                t1 = t1 + 1
            Loop Until t1 > 8

        End If

        ' The progress maximum of 80 gives one step per team.
        ProgressBar1.Maximum = 80
        ' The label reads "Importing Teams" in both modes, although single-team mode copies only
        ' one team.
        tbTxtAction.Text = "Importing Teams"
        ' Export TEAMDATA[t1] is written to league TEAMDATA[t1], so the export must list its 80
        ' teams in the same order as the league. XPath positions start at 1, which is why every
        ' index here starts at 1.
        If Tm = 0 Then
            ' Each pass copies one team's identity fields, coach settings, stadium, weather,
            ' players, lineups and rotation, and moves the progress bar one step.
            For t1 = loopstop1 To loopstop2
                ' The value runs from 1 to 80 against a maximum of 80, so the bar is full when the
                ' last team starts.
                ProgressBar1.Value = t1
                ' Each pair of lines selects a league node by path and overwrites its text with
                ' the trimmed text found at the same path under the file's TEAMDATA[t1]. A node
                ' missing from either document throws at once.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/TEAMNAME")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/TEAMNAME").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/TEAMINITIALS")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/TEAMINITIALS").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/CITY")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/CITY").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/LEAGUE")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/LEAGUE").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/NUMBER")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/NUMBER").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/BGKOLOR")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/BGKOLOR").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/FGKOLOR")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/FGKOLOR").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/HELMET")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/HELMET").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH")
                ' Attributes("name") must exist on the export's COACH element. A missing attribute
                ' yields Nothing and the access throws, unlike GetAttribute below, which returns
                ' an empty string.
                EXPOINTER1.SetAttribute("name", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH").Attributes("name").InnerText.Trim)
                ' TMBASELINE and the other COACH children receive trimmed text. The COACH element
                ' itself gets only its name attribute, so its child elements stay in place.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/TMBASELINE")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/TMBASELINE").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT")
                ' As with the coach name, BUNT's inning, out1 and proficiency are read through
                ' Attributes(...), so each must exist in the file. Only attributes are set on BUNT
                ' itself, because writing its InnerText would remove the SIT children copied next.
                EXPOINTER1.SetAttribute("inning", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT").Attributes("inning").InnerText.Trim)
                EXPOINTER1.SetAttribute("out1", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT").Attributes("out1").InnerText.Trim)
                EXPOINTER1.SetAttribute("proficiency", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT").Attributes("proficiency").InnerText.Trim)
                ' The eight SIT children of BUNT are copied one at a time as trimmed text. Each of
                ' them must exist under BUNT in both documents.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT000")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT000").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT100")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT100").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT010")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT010").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT001")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT001").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT110")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT110").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT101")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT101").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT011")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT011").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT111")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT111").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL")
                ' STEAL takes four attributes, out0 to out2 and proficiency. The same rule
                ' applies: each must be present on the file's STEAL element.
                EXPOINTER1.SetAttribute("out0", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL").Attributes("out0").InnerText.Trim)
                EXPOINTER1.SetAttribute("out1", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL").Attributes("out1").InnerText.Trim)
                EXPOINTER1.SetAttribute("out2", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL").Attributes("out2").InnerText.Trim)
                EXPOINTER1.SetAttribute("proficiency", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL").Attributes("proficiency").InnerText.Trim)
                ' STEAL has the same eight SIT children as BUNT, followed by a COUNT child, and
                ' all of them are copied as trimmed text.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT000")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT000").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT100")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT100").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT010")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT010").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT001")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT001").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT110")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT110").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT101")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT101").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT011")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT011").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT111")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT111").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/COUNT")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/STEAL/COUNT").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/RUN")
                ' RUN takes only out0 to out2 as attributes. Its proficiency is kept in a
                ' PROFICIENCY child element, unlike BUNT and STEAL, where it is an attribute.
                EXPOINTER1.SetAttribute("out0", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/RUN").Attributes("out0").InnerText.Trim)
                EXPOINTER1.SetAttribute("out1", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/RUN").Attributes("out1").InnerText.Trim)
                EXPOINTER1.SetAttribute("out2", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/RUN").Attributes("out2").InnerText.Trim)
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/RUN/PROFICIENCY")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/RUN/PROFICIENCY").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE")
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN001")
                ' The DEFENSE values are all child elements: four IN entries, POSITIONFIELDERS,
                ' and HOLD1 to HOLD3. Each is copied as trimmed text.
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN001").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN101")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN101").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN011")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN011").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN111")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN111").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/POSITIONFIELDERS")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/POSITIONFIELDERS").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD1")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD1").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD2")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD2").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD3")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD3").InnerText.Trim
                ' STARTER and CLOSER under PITCHING are copied as trimmed text. They are the last
                ' coach fields for this team.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/PITCHING/STARTER")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/PITCHING/STARTER").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/PITCHING/CLOSER")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/COACH/PITCHING/CLOSER").InnerText.Trim
                ' The single-value stadium fields are copied as trimmed text. The repeated
                ' DIMENSIONS and WEATHER children follow in the loops below.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/NAME")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/NAME").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/FENCECOLOR")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/FENCECOLOR").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/HOT")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/HOT").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/COLD")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/COLD").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/WIND")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/WIND").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/PRECIPITATION")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/PRECIPITATION").InnerText.Trim
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/TURF")
                EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/TURF").InnerText.Trim

                ' Each stadium has 15 DIMENSIONS entries, copied by position. GetAttribute returns
                ' an empty string when an attribute is absent in the export, so a missing
                ' attribute is written as empty rather than failing.
                count1 = 1
                Do
                    EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/DIMENSIONS[" & count1 & "]")
                    EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/DIMENSIONS[" & count1 & "]")
                    ' Assigning InnerText replaces all children of the target with one text node.
                    ' Reading it from the source joins the text of all descendants, so only flat
                    ' text content carries over. The text is copied untrimmed, while the
                    ' attributes are trimmed.
                    EXPOINTER1.InnerText = EXPOINTER2.InnerText
                    EXPOINTER1.SetAttribute("lane", EXPOINTER2.GetAttribute("lane").Trim)
                    EXPOINTER1.SetAttribute("height", EXPOINTER2.GetAttribute("height").Trim)
                    EXPOINTER1.SetAttribute("shade", EXPOINTER2.GetAttribute("shade").Trim)
                    EXPOINTER1.SetAttribute("distance", EXPOINTER2.GetAttribute("distance").Trim)
                    ' count1 reaches 16 after the fifteenth entry, which ends the loop. Because
                    ' the test comes after the body, the first entry is copied before any check.
                    count1 = count1 + 1
                Loop Until count1 > 15

                ' Twelve monthly weather entries are copied. Only their attributes carry over, not
                ' the element text.
                count1 = 1
                Do
                    ' MONTH[count1] is paired by position for count1 from 1 to 12. num is copied
                    ' from the file rather than set from count1, so the stored month number
                    ' follows the file.
                    EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/STADIUM/WEATHER/MONTH[" & count1 & "]")
                    EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STADIUM/WEATHER/MONTH[" & count1 & "]")
                    EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                    EXPOINTER1.SetAttribute("THi", EXPOINTER2.GetAttribute("THi").Trim)
                    EXPOINTER1.SetAttribute("TLo", EXPOINTER2.GetAttribute("TLo").Trim)
                    EXPOINTER1.SetAttribute("TAvg", EXPOINTER2.GetAttribute("TAvg").Trim)
                    EXPOINTER1.SetAttribute("Rain", EXPOINTER2.GetAttribute("Rain").Trim)
                    EXPOINTER1.SetAttribute("Wind", EXPOINTER2.GetAttribute("Wind").Trim)
                    count1 = count1 + 1
                Loop Until count1 > 12

                ' Each team has 100 player slots, and both documents need all 100 PLAYER elements.
                count1 = 1
                Do
                    EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/PLAYERS/PLAYER[" & count1 & "]")
                    EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/PLAYERS/PLAYER[" & count1 & "]")
                    ' Player text is copied untrimmed, like the dimensions, so any whitespace
                    ' inside a PLAYER element carries over exactly as the file has it.
                    EXPOINTER1.InnerText = EXPOINTER2.InnerText
                    ' A PLAYER in the file that lacks one of these five attributes leaves that
                    ' attribute present but empty in the league, not removed.
                    EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                    EXPOINTER1.SetAttribute("retro", EXPOINTER2.GetAttribute("retro").Trim)
                    EXPOINTER1.SetAttribute("active", EXPOINTER2.GetAttribute("active").Trim)
                    EXPOINTER1.SetAttribute("fatigue", EXPOINTER2.GetAttribute("fatigue").Trim)
                    EXPOINTER1.SetAttribute("lastplayed", EXPOINTER2.GetAttribute("lastplayed").Trim)
                    count1 = count1 + 1
                Loop Until count1 > 100

                ' There are 10 lineups of 9 slots each. The LINEUP element gets attributes only,
                ' because setting its InnerText would wipe its SLOT children.
                count1 = 1
                Do
                    ' LINEUP[count1] is matched by position in both documents, not by its num
                    ' attribute, which is simply copied across.
                    EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/LINEUPS/LINEUP[" & count1 & "]")
                    EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/LINEUPS/LINEUP[" & count1 & "]")
                    ' The lineup's attributes must be set before EXPOINTER1 is reused for the
                    ' slots below.
                    EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                    EXPOINTER1.SetAttribute("name", EXPOINTER2.GetAttribute("name").Trim)
                    EXPOINTER1.SetAttribute("freqL", EXPOINTER2.GetAttribute("freqL").Trim)
                    EXPOINTER1.SetAttribute("freqR", EXPOINTER2.GetAttribute("freqR").Trim)
                    y = 1
                    Do
                        ' The inner loop covers SLOT[1] to SLOT[9] of the current lineup, and each
                        ' slot gets its untrimmed text plus trimmed num and pos. With 10 lineups
                        ' this makes 90 slot copies per team.
                        EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/LINEUPS/LINEUP[" & count1 & "]/SLOT[" & y & "]")
                        EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/LINEUPS/LINEUP[" & count1 & "]/SLOT[" & y & "]")
                        EXPOINTER1.InnerText = EXPOINTER2.InnerText
                        EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                        EXPOINTER1.SetAttribute("pos", EXPOINTER2.GetAttribute("pos").Trim)
                        y = y + 1
                    Loop Until y > 9
                    ' Moves on to the next lineup. When count1 reaches 11, the outer loop ends.
                    count1 = count1 + 1
                Loop Until count1 > 10

                ' Each team has 20 rotation entries, copied by position.
                count1 = 1
                Do
                    ' PITCHER[count1] under ROTATION is paired by position for count1 from 1 to
                    ' 20. Its text is copied untrimmed and its num is trimmed.
                    EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/ROTATION/PITCHER[" & count1 & "]")
                    EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/ROTATION/PITCHER[" & count1 & "]")
                    EXPOINTER1.InnerText = EXPOINTER2.InnerText
                    EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                    count1 = count1 + 1
                Loop Until count1 > 20

            Next
        Else

            ' t1 holds the matched slot number (1 to 80) here, which fits within the progress
            ' maximum of 80.
            ProgressBar1.Value = t1
            ' The source is always TEAMDATA[1] of the export, and the destination is slot Tm found
            ' by the initials search.
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/TEAMNAME")
            ' Every field in this branch reads the file's first TEAMDATA, whatever slot it is
            ' written to. A file holding several teams still contributes only the first one.
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/TEAMNAME").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/TEAMINITIALS")
            ' TEAMINITIALS is rewritten with the file's initials, which is the same trimmed value
            ' the search compared against.
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/TEAMINITIALS").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/CITY")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/CITY").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/LEAGUE")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/LEAGUE").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/NUMBER")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/NUMBER").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/BGKOLOR")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/BGKOLOR").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/FGKOLOR")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/FGKOLOR").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/HELMET")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/HELMET").InnerText.Trim
            ' t1 still equals Tm here, because the initials search left its loop with Exit Do on
            ' the matching slot. The coach fields therefore land in the same team as the
            ' TEAMDATA[Tm] writes around them.
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH")
            ' The same Attributes(...) rule applies as in league mode: the file's first team must
            ' carry a name attribute on COACH, or this line throws.
            EXPOINTER1.SetAttribute("name", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH").Attributes("name").InnerText.Trim)
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/TMBASELINE")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/TMBASELINE").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT")
            ' BUNT again receives attributes only, which keeps its SIT children intact for the
            ' copies that follow.
            EXPOINTER1.SetAttribute("inning", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT").Attributes("inning").InnerText.Trim)
            EXPOINTER1.SetAttribute("out1", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT").Attributes("out1").InnerText.Trim)
            EXPOINTER1.SetAttribute("proficiency", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT").Attributes("proficiency").InnerText.Trim)
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT000")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT000").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT100")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT100").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT010")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT010").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT001")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT001").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT110")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT110").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT101")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT101").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT011")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT011").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/BUNT/SIT111")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/BUNT/SIT111").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL")
            ' STEAL's four attributes, then its SIT and COUNT children, are copied in the same
            ' order as in league mode.
            EXPOINTER1.SetAttribute("out0", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL").Attributes("out0").InnerText.Trim)
            EXPOINTER1.SetAttribute("out1", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL").Attributes("out1").InnerText.Trim)
            EXPOINTER1.SetAttribute("out2", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL").Attributes("out2").InnerText.Trim)
            EXPOINTER1.SetAttribute("proficiency", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL").Attributes("proficiency").InnerText.Trim)
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT000")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT000").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT100")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT100").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT010")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT010").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT001")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT001").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT110")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT110").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT101")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT101").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT011")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT011").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/SIT111")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/SIT111").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/STEAL/COUNT")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/STEAL/COUNT").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/RUN")
            ' RUN's three attributes come first, and then its PROFICIENCY child is copied as text.
            EXPOINTER1.SetAttribute("out0", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/RUN").Attributes("out0").InnerText.Trim)
            EXPOINTER1.SetAttribute("out1", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/RUN").Attributes("out1").InnerText.Trim)
            EXPOINTER1.SetAttribute("out2", xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/RUN").Attributes("out2").InnerText.Trim)
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/RUN/PROFICIENCY")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/RUN/PROFICIENCY").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE")
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN001")
            ' The DEFENSE children are copied as trimmed text, the same set as in league mode.
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/IN001").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN101")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/IN101").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN011")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/IN011").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/IN111")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/IN111").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/POSITIONFIELDERS")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/POSITIONFIELDERS").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD1")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/HOLD1").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD2")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/HOLD2").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/DEFENSE/HOLD3")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/DEFENSE/HOLD3").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/PITCHING/STARTER")
            ' The PITCHING fields are the last to be addressed through t1.
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/PITCHING/STARTER").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & t1 & "]/COACH/PITCHING/CLOSER")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/COACH/PITCHING/CLOSER").InnerText.Trim
            ' From here on the slot is addressed through Tm again. Both variables hold the matched
            ' slot, so the stadium lands in the same team as the coach data.
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/NAME")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/NAME").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/FENCECOLOR")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/FENCECOLOR").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/HOT")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/HOT").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/COLD")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/COLD").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/WIND")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/WIND").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/PRECIPITATION")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/PRECIPITATION").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/TURF")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/TURF").InnerText.Trim

            ' These use the same counts as the league-mode loops: 15 dimensions, 12 months, 100
            ' players, 10 lineups of 9 slots and 20 pitchers.
            count1 = 1
            ' Copies the 15 dimension entries from the file's first team into slot Tm, with
            ' untrimmed text and trimmed attributes.
            Do
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/DIMENSIONS[" & count1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/DIMENSIONS[" & count1 & "]")
                EXPOINTER1.InnerText = EXPOINTER2.InnerText
                EXPOINTER1.SetAttribute("lane", EXPOINTER2.GetAttribute("lane").Trim)
                EXPOINTER1.SetAttribute("height", EXPOINTER2.GetAttribute("height").Trim)
                EXPOINTER1.SetAttribute("shade", EXPOINTER2.GetAttribute("shade").Trim)
                EXPOINTER1.SetAttribute("distance", EXPOINTER2.GetAttribute("distance").Trim)
                count1 = count1 + 1
            Loop Until count1 > 15

            count1 = 1
            ' Copies the 12 weather months as attributes only, as in league mode.
            Do
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/STADIUM/WEATHER/MONTH[" & count1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/STADIUM/WEATHER/MONTH[" & count1 & "]")
                EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                EXPOINTER1.SetAttribute("THi", EXPOINTER2.GetAttribute("THi").Trim)
                EXPOINTER1.SetAttribute("TLo", EXPOINTER2.GetAttribute("TLo").Trim)
                EXPOINTER1.SetAttribute("TAvg", EXPOINTER2.GetAttribute("TAvg").Trim)
                EXPOINTER1.SetAttribute("Rain", EXPOINTER2.GetAttribute("Rain").Trim)
                EXPOINTER1.SetAttribute("Wind", EXPOINTER2.GetAttribute("Wind").Trim)
                count1 = count1 + 1
            Loop Until count1 > 12

            count1 = 1
            ' Copies the 100 player slots, with untrimmed text and five trimmed attributes each.
            Do
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/PLAYERS/PLAYER[" & count1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/PLAYERS/PLAYER[" & count1 & "]")
                EXPOINTER1.InnerText = EXPOINTER2.InnerText
                EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                EXPOINTER1.SetAttribute("retro", EXPOINTER2.GetAttribute("retro").Trim)
                EXPOINTER1.SetAttribute("active", EXPOINTER2.GetAttribute("active").Trim)
                EXPOINTER1.SetAttribute("fatigue", EXPOINTER2.GetAttribute("fatigue").Trim)
                EXPOINTER1.SetAttribute("lastplayed", EXPOINTER2.GetAttribute("lastplayed").Trim)
                count1 = count1 + 1
            Loop Until count1 > 100

            count1 = 1
            ' Copies the 10 lineups: attributes on each LINEUP element, then its 9 SLOT children.
            Do
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/LINEUPS/LINEUP[" & count1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/LINEUPS/LINEUP[" & count1 & "]")
                EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                EXPOINTER1.SetAttribute("name", EXPOINTER2.GetAttribute("name").Trim)
                EXPOINTER1.SetAttribute("freqL", EXPOINTER2.GetAttribute("freqL").Trim)
                EXPOINTER1.SetAttribute("freqR", EXPOINTER2.GetAttribute("freqR").Trim)
                y = 1
                Do
                    EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/LINEUPS/LINEUP[" & count1 & "]/SLOT[" & y & "]")
                    EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/LINEUPS/LINEUP[" & count1 & "]/SLOT[" & y & "]")
                    EXPOINTER1.InnerText = EXPOINTER2.InnerText
                    EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                    EXPOINTER1.SetAttribute("pos", EXPOINTER2.GetAttribute("pos").Trim)
                    y = y + 1
                Loop Until y > 9
                count1 = count1 + 1
            Loop Until count1 > 10

            count1 = 1
            ' Copies the 20 rotation entries, with untrimmed text and a trimmed num.
            Do
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & Tm & "]/ROTATION/PITCHER[" & count1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[1]/ROTATION/PITCHER[" & count1 & "]")
                EXPOINTER1.InnerText = EXPOINTER2.InnerText
                EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                count1 = count1 + 1
            Loop Until count1 > 20

        End If

        ' Schedule and statistics are imported only from a whole-league file.
        If Tm = 0 Then
            ' FIRSTGAME and PLAYTHROUGH are single text values under SCHEDDATA, copied trimmed
            ' before the day loop starts.
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/FIRSTGAME")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SCHEDDATA/FIRSTGAME").InnerText.Trim
            EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/PLAYTHROUGH")
            EXPOINTER1.InnerText = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SCHEDDATA/PLAYTHROUGH").InnerText.Trim
            ' The schedule has 365 TODAY entries, and the progress maximum is raised to match.
            ProgressBar1.Maximum = 365
            ' This label is replaced on every day below by a version that includes the day
            ' counter.
            tbTxtAction.Text = "Importing Schedule"
            ' t1 covers TODAY[1] to TODAY[365] by position, so both documents need all 365 TODAY
            ' elements. The bar drops from the 80 left by the team loop back to 1 on the first
            ' day.
            For t1 = 1 To 365
                ' This loop runs on the UI thread. DoEvents lets the label and progress bar
                ' repaint between days.
                Application.DoEvents()
                ' On the twelfth pass, for example, the label reads "Importing Schedule 12".
                tbTxtAction.Text = "Importing Schedule " & t1.ToString
                ProgressBar1.Value = t1
                ' EXPOINTER1 is set to this day's TODAY element once and kept unchanged through
                ' both game loops below.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & t1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SCHEDDATA/TODAY[" & t1 & "]")
                ' The day attributes NUM and THISDATE come from the file. Their names are
                ' upper-case, unlike the lower-case num used elsewhere in this method.
                EXPOINTER1.SetAttribute("NUM", EXPOINTER2.GetAttribute("NUM").Trim)
                EXPOINTER1.SetAttribute("THISDATE", EXPOINTER2.GetAttribute("THISDATE").Trim)
                ' The day's stored games are removed before the file's games are appended, so the
                ' day ends up holding the file's list instead of both lists. For example, a day
                ' with 3 stored games runs 3 removals, and on the fourth pass the lookup finds
                ' nothing and the Catch leaves the loop.
                For count1 = 1 To 50
                    Try
                        ' This always removes GAME[1], because each removal shifts the remaining
                        ' games up one position. When the day has no games left, the lookup yields
                        ' Nothing, the property access throws, and the Catch ends the loop. At
                        ' most 50 games are removed per day; any beyond that stay in place.
                        NewNodePointer = xmlBB.SelectSingleNode("/LEAGUEDATA/SCHEDDATA/TODAY[" & t1 & "]/GAME[" & 1 & "]")
                        NewNodePointer.ParentNode.RemoveChild(NewNodePointer)
                        ' SaveBBFile runs after every removal, so a day that held 3 games writes
                        ' the file 3 times before its new games are added. The surrounding Catch
                        ' also catches an exception from the save, and that ends the removal loop
                        ' the same way an empty day does.
                        SaveBBFile(xmlBB, BBFile)
                    Catch ex As Exception
                        ' This exits only the removal loop. The append loop for the same day still
                        ' runs.
                        Exit For
                    End Try
                Next
                ' Appends up to 50 games for the day and stops at the first missing GAME in the
                ' export. NUM is renumbered 1, 2, 3... by position; the export's own NUM attribute
                ' is never read.
                For count1 = 1 To 50
                    ' PlayDate is cleared before each attempt, so a failed read cannot carry the
                    ' previous game's text forward.
                    PlayDate = ""
                    Try
                        ' The game code is copied as it is. A missing GAME node throws here, which
                        ' the Catch treats as the end of the day's list.
                        PlayDate = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SCHEDDATA/TODAY[" & t1 & "]/GAME[" & count1 & "]").InnerText.Trim
                        ' Reaching this line means the GAME exists. NextAction takes its position,
                        ' which becomes its NUM below; the file's third game on a day, for
                        ' example, gets NUM "3".
                        NextAction = count1
                    Catch ex As Exception
                        ' NextAction = 0 marks that no further game exists for this day. A value
                        ' above 0 is the 1-based game position.
                        NextAction = 0
                        Exit For
                    End Try
                    If NextAction > 0 Then
                        ' The same GAME is selected again so its attributes can be read. The
                        ' earlier selection supplied only its text.
                        EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/SCHEDDATA/TODAY[" & t1 & "]/GAME[" & count1 & "]")
                        ' EXPOINTER1 still points at TODAY[t1] from the start of this day's
                        ' iteration, so new GAME elements are appended under that day. Reassigning
                        ' EXPOINTER1 inside the two game loops would send them elsewhere.
                        NewGame = EXPOINTER1.AppendChild(xmlBB.CreateElement("GAME"))
                        ' The new element gets the trimmed game text read above, and its
                        ' attributes are set after that.
                        NewGame.InnerText = PlayDate
                        NewGame.SetAttribute("NUM", NextAction.ToString)
                        ' VIS, HOM, PLAY and DAYNIGHT come from the file's GAME. A missing one is
                        ' written as an empty attribute.
                        NewGame.SetAttribute("VIS", EXPOINTER2.GetAttribute("VIS").Trim)
                        NewGame.SetAttribute("HOM", EXPOINTER2.GetAttribute("HOM").Trim)
                        NewGame.SetAttribute("PLAY", EXPOINTER2.GetAttribute("PLAY").Trim)
                        NewGame.SetAttribute("DAYNIGHT", EXPOINTER2.GetAttribute("DAYNIGHT").Trim)
                    End If
                Next
            Next

            ' The progress bar is not updated during the statistics phase, so it stays at 365.
            tbTxtAction.Text = "Importing Stats"
            ' Player statistics are copied by position up to PlayerLast, so both documents need at
            ' least that many STATS entries.
            For t1 = 1 To PlayerLast
                ' The league keeps player STATS under STATSDATA/PLAYERDATA, while the file keeps
                ' them under LEAGUEDATA/PLAYERDATA. The entries are paired by position only.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/PLAYERDATA/STATS[" & t1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/LEAGUEDATA/PLAYERDATA/STATS[" & t1 & "]")
                ' The text is copied untrimmed and the five attributes are trimmed, the same
                ' treatment as the roster players.
                EXPOINTER1.InnerText = EXPOINTER2.InnerText
                EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                EXPOINTER1.SetAttribute("first", EXPOINTER2.GetAttribute("first").Trim)
                EXPOINTER1.SetAttribute("last", EXPOINTER2.GetAttribute("last").Trim)
                EXPOINTER1.SetAttribute("retro", EXPOINTER2.GetAttribute("retro").Trim)
                EXPOINTER1.SetAttribute("team", EXPOINTER2.GetAttribute("team").Trim)
            Next
            ' The num, name and teaminitials attributes are read from the export's TEAMDATA
            ' element itself, and the figures from its STATS child.
            For t1 = 1 To 80
                ' The league's TEAM[t1] under STATSDATA is paired with the file's TEAMDATA[t1].
                ' That is the same element whose roster fields went into league slot t1 earlier,
                ' so team statistics follow the same 1 to 80 order.
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & t1 & "]")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]")
                EXPOINTER1.SetAttribute("num", EXPOINTER2.GetAttribute("num").Trim)
                EXPOINTER1.SetAttribute("name", EXPOINTER2.GetAttribute("name").Trim)
                EXPOINTER1.SetAttribute("teaminitials", EXPOINTER2.GetAttribute("teaminitials").Trim)
                EXPOINTER1 = xmlBB.SelectSingleNode("/LEAGUEDATA/STATSDATA/TEAMDATA/TEAM[" & t1 & "]/STATS")
                EXPOINTER2 = xmlEXPORT.SelectSingleNode("/EXPORTDATA/TEAMDATA[" & t1 & "]/STATS")
                ' STATS content is copied as one block of text; individual figures are not mapped
                ' field by field.
                EXPOINTER1.InnerText = EXPOINTER2.InnerText
            Next
        End If

        ' In single-team mode this is the only write to BBFile.
        SaveBBFile(xmlBB, BBFile)
        ' "Finished" appears only when the whole import and the final save ran without throwing.
        tbTxtAction.Text = "Finished"
        ' Resets the progress bar and cursor so the form is ready for another import.
        ProgressBar1.Value = 0
        ' The cursor is restored only here, after the final save has completed.
        Me.Cursor = Cursors.Default
    End Sub

End Class
