' Builds one team's coaching settings from player statistics and the CoachStats tallies. It writes
' them into the league XML document xmlBB as tilde-separated strings and as attributes.
' GeneratePitcher reads the team's roster slots and pitching stats to fill the rotation, starter,
' closer and intentional-walk nodes, and it also rewrites the league baseline intentional-walk
' node. GenerateRun fills the baserunning proficiency node in one of two ways: from players' run
' ratings, or from CoachStats ratios when txtLgRunPer1000 holds a nonzero value. The generate-all
' handler runs GenerateCoach for each team slot that has initials, then restores and shows the
' team that was current before the click.
Imports System.Math
Imports System.Xml

Partial Public Class frmCoach
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' x is the 1-based team position used in the TEAMDATA XPath predicates. Roster totals are
    ''' gathered in one pass, and each output node is then built from them; the IBB part reads only
    ''' CoachStats.
    ''' </summary>
    Private Sub GeneratePitcher(x As Short)
        Dim total As String = ""
        Dim old As String = ""
        Dim newgames As Single
        Dim newIP As Single
        Dim newW As Single
        Dim newSV As Single
        Dim LHBshare(7) As Single
        Dim IP_SV As Single
        Dim maxSV As Single
        Dim z As Short
        Dim i As Short
        Dim z2 As Short
        Dim z3 As Short
        Dim tc As Integer = 0
        Dim xnode As XmlElement
        Dim total0 As Single
        Dim total1 As Single
        Dim total2 As Single
        Dim total3 As Single
        Dim total4 As Single
        Dim temp As Single = 0
        Dim LHBWshare(7) As Single
        Dim LHBIBB(7) As Single
        Dim pickheld(7) As Single

        Dim IBBavg(7) As Integer
        Dim IBBshare(7) As Single
        Dim TotalIBB(7) As Integer

        tbTxtInfo.Text = "Pitching..."
        ProgressBar1.Maximum = 100

        ' Slots run from 1 because XPath positions start at 1. A slot whose text reads as blank or
        ' 0 gives z2 = 0 and is skipped.
        For z = 1 To 100
            Application.DoEvents()
            ProgressBar1.Value = z
            z2 = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & z & "]").InnerText.Trim))

            If z2 > 0 And FindPos(z2, "1") > 0 Then
                xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & z2 & "]/PITCH/STATSvsLHB")
                ' TildaParser with 80 pulls numbered tilde-separated fields from STATSvsLHB.
                ' Fields 27, 28, 29 and 19 are summed over the qualifying players into total2,
                ' total3, total4 and total0 for the starter entry.
                total2 += Val(TildaParser(xnode.InnerText.Trim, 80, 27))
                total3 += Val(TildaParser(xnode.InnerText.Trim, 80, 28))
                total4 += Val(TildaParser(xnode.InnerText.Trim, 80, 29))
                total0 += Val(TildaParser(xnode.InnerText.Trim, 80, 19))

                xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & z2 & "]/STATS")
                total1 += Val(xnode.Attributes("GS").InnerText.Trim)
                ' A pitcher counts as a starter when GS exceeds his relief games (G minus GS). For
                ' example, G 30 and GS 20 gives 20 > 10, so his GS, IP and W are added. total1
                ' adds GS for every qualifying player.
                If Val(xnode.Attributes("GS").InnerText.Trim) > Val(xnode.Attributes("G").InnerText.Trim) - Val(xnode.Attributes("GS").InnerText.Trim) Then
                    newgames += Val(xnode.Attributes("GS").InnerText.Trim)
                    newIP += Val(xnode.Attributes("IP").InnerText.Trim)
                    newW += Val(xnode.Attributes("W").InnerText.Trim)
                End If
                ' tc counts pitchers with more than 25 starts. It becomes the rotation days
                ' attribute after being clamped to the range 4 to 7.
                If Val(xnode.Attributes("GS").InnerText.Trim) > 25 Then tc = tc + 1
                ' Only pitchers with at least two saves add to newSV. The pitcher with the most
                ' saves supplies IP_SV; on a tie the earlier slot wins because the comparison is
                ' strict.
                If Val(xnode.Attributes("SV").InnerText.Trim) > 1 Then
                    newSV += Val(xnode.Attributes("SV").InnerText.Trim)
                    If Val(xnode.Attributes("SV").InnerText.Trim) > maxSV Then
                        maxSV = Val(xnode.Attributes("SV").InnerText.Trim)
                        IP_SV = Val(xnode.Attributes("IP").InnerText.Trim)
                    End If
                End If
            End If
        Next z

        If tc < 4 Then tc = 4
        If tc > 7 Then tc = 7
        xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/ROTATION")
        xnode.SetAttribute("days", tc.ToString)

        xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/STATS")
        total = "0" & "~"

        xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/STARTER")
        ' When the field-27 total exceeds 300, the field-27 and field-19 totals replace the
        ' starters' IP and GS as the innings-per-start basis.
        If total2 > 300 Then
            newIP = total2
            newgames = total0
        End If

        If newgames > 0 Then
            temp = newIP / newgames
            ' The deviation from LgIPperStart is measured in tenths of the league value, then
            ' multiplied by ten. With LgIPperStart 6 and 6.6 innings per start, (0.6 / 0.6) * 10 =
            ' 10. The result is clamped to -10..100, then total3 per total1 start, times ten, is
            ' added.
            z3 = Truncate(((temp - LgIPperStart) / (LgIPperStart / 10)) * 10)
            z3 = MinMax(z3, -10, 100)
            If total1 > 0 Then
                z3 += ((total3 / total1) * 10)
            End If
        ElseIf total1 > 0 Then
            z3 += ((total3 / total1) * 10)
        End If

        ' numModExceedPitches scales z3 by a percentage. For example, 10 with 25 gives 12.5, and
        ' Convert.ToInt16 rounds half to even, giving 12. The two cap controls then clamp the
        ' result, with the maximum checked first.
        z3 = Convert.ToInt16(z3 + ((z3 * numModExceedPitches.Value) / 100))

        If z3 > numModExceedPitchCountCapMax.Value Then
            z3 = Convert.ToInt16(numModExceedPitchCountCapMax.Value)
        End If
        If z3 < numModExceedPitchCountCapMin.Value Then
            z3 = Convert.ToInt16(numModExceedPitchCountCapMin.Value)
        End If

        ' The STARTER string is laid out as 0, z3, 6, the save flag, two copies of the total4
        ' flag, then five zeros.
        total += Int(z3).ToString & "~"
        total = total & "6" & "~"
        ' When no pitcher has more than one save, this field is 0.
        If newSV > 0 Then
            ' The flag is 1 when wins per save is below 2.5. For example, 50 W and 30 SV gives
            ' 1.67, so the flag is 1.
            temp = newW / newSV
            If temp >= 2.5 Then
                total += "0~"
            Else
                total += "1~"
            End If
        Else
            total += "0~"
        End If

        ' total4 is the staff sum of field 29. A sum of 3 or less writes 0~0; anything above
        ' writes 1~1.
        Select Case total4
            Case Is <= 3
                total += "0~0" & "~"
            Case Else
                total += "1~1" & "~"
        End Select

        total = total & "0~0~0~0~0" & "~"
        xnode.InnerText = total

        total = "0~"
        xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/CLOSER")
        ' When maxSV is 0, the three closer flags are all 0.
        If maxSV > 0 Then
            ' The top saver's innings per save picks one of three flags. 70 IP over 40 SV is 1.75,
            ' giving 1~0~0; 100 IP over 40 SV is 2.5, giving 0~1~0.
            temp = IP_SV / maxSV
            If temp <= 2 Then
                total += "1~0~0" & "~"
            Else
                If temp <= 3 Then
                    total += "0~1~0" & "~"
                Else
                    total += "0~0~1" & "~"
                End If
            End If
        Else
            total += "0~0~0~"
        End If
        total = total & "0~0~0~0~0~0~0" & "~"
        xnode.InnerText = total

        '''''IBB
        tbTxtInfo.Text = "Intentional BB..."
        ProgressBar1.Maximum = 7
        total = ""
        old = ""
        ' For each of eight categories, CoachStats is summed over z 0..10, z2 0..2 and the last
        ' index 0..2. First index 0 feeds the baseline string and first index 1 feeds the team
        ' string. Second index 0 sums are the denominators and index 5 sums are the numerators.
        For i = 0 To 7
            Application.DoEvents()
            ProgressBar1.Value = i
            For z = 0 To 10
                For z2 = 0 To 2
                    pickheld(i) += CoachStats(0, 0, z2, i, z, 0) + CoachStats(0, 0, z2, i, z, 1) + CoachStats(0, 0, z2, i, z, 2)
                    LHBIBB(i) += CoachStats(1, 0, z2, i, z, 0) + CoachStats(1, 0, z2, i, z, 1) + CoachStats(1, 0, z2, i, z, 2)
                    LHBshare(i) += CoachStats(0, 5, z2, i, z, 0) + CoachStats(0, 5, z2, i, z, 1) + CoachStats(0, 5, z2, i, z, 2)
                    LHBWshare(i) += CoachStats(1, 5, z2, i, z, 0) + CoachStats(1, 5, z2, i, z, 1) + CoachStats(1, 5, z2, i, z, 2)
                Next z2
            Next z
            If pickheld(i) > 0 Then LHBshare(i) = LHBshare(i) / pickheld(i) Else LHBshare(i) = 0

            ' The baseline is expressed per thousand. A ratio of 0.02 with numModIBB 1 gives 20.
            ' The value is clamped to 0..1000 and rounded by adding 0.5 before Int.
            IBBavg(i) = Int(MinMax(LHBshare(i) * CSng(numModIBB.Value) * 1000, 0, 1000) + 0.5)

            old += IBBavg(i).ToString & "~"

            If LHBIBB(i) > 0 Then LHBWshare(i) = LHBWshare(i) / LHBIBB(i) Else LHBWshare(i) = 0

            If LHBshare(i) > 0 Then
                ' This is the team ratio's gap from the baseline, in tenths. Baseline 0.02 and
                ' team 0.025 gives 0.25 / 0.1 + 0.5 = 3. The result is clamped to -10..10, and Int
                ' floors, so -2.3 becomes -3.
                IBBshare(i) = ((LHBWshare(i) - LHBshare(i)) / LHBshare(i) / 0.1) + 0.5
            Else
                IBBshare(i) = 0
            End If
            IBBshare(i) = MinMax(IBBshare(i), -10, 10)

            TotalIBB(i) = Int(IBBshare(i))

            total = total & TotalIBB(i).ToString & "~"

        Next i

        xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/PITCHING/IBB")
        total = total & "0~0~0~0~0~"
        xnode.InnerText = total

        ' The league baseline node is rewritten on every call, so it holds the values from the
        ' most recently processed team.
        xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/BASELINES/PITCHING/IBB")
        old = old & "0~0~0~0~0~"
        xnode.InnerText = old

        ProgressBar1.Value = 0

    End Sub

    ''' <summary>
    ''' Both branches leave out0..out2 at 0. The txtLgRunPer1000 value only selects the branch.
    ''' </summary>
    Private Sub GenerateRun(x As Short)
        Dim tc(10) As Integer
        Dim tcIO(10) As Integer
        Dim run As Integer
        Dim xnode As XmlElement
        Dim z2 As Short
        Dim total As String = ""
        Dim zz As Short
        Dim outcount As Integer
        Dim oldcount As Integer
        Dim oldrun As String = ""
        Dim BaserunBases(10) As Integer
        Dim BaserunOuts(10) As Integer
        Dim numBases As Integer

        tbTxtInfo.Text = "Running..."
        ProgressBar1.Maximum = 100

        ' tc and tcIO come from CoachStats first index 1, and the baserunning arrays come from
        ' first index 0, for eleven z categories. The sums feed the tot attribute.
        For j = 0 To 10
            tc(j) = CoachStats(1, 2, 0, 0, j, 0)
            tcIO(j) = CoachStats(1, 2, 1, 0, j, 0)
            outcount = outcount + tc(j)
            oldcount = oldcount + tcIO(j)
            BaserunBases(j) = CoachStats(0, 2, 0, 0, j, 0)
            BaserunOuts(j) = CoachStats(0, 2, 1, 0, j, 0)
        Next j

        numBases = Val(txtLgRunPer1000.Text)

        If numBases = 0 Then
            'real calculation
            For z = 1 To 100
                Application.DoEvents()
                ProgressBar1.Value = z
                z2 = CShort(Val(xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/PLAYERS/PLAYER[" & z & "]").InnerText.Trim))

                ' This averages the HIT run attribute over players whose FindPos(z2, "1") is 0,
                ' defaulting to 14 when none are found. run is an Integer, so the quotient is
                ' rounded on assignment.
                If z2 > 0 And FindPos(z2, "1") = 0 Then
                    zz += 1
                    xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & z2 & "]/HIT")
                    run = run + Val(xnode.Attributes("run").InnerText.Trim)
                End If
            Next z
            If zz > 0 Then run = run / zz Else run = 14
            run = MinMax(run, 0, 20)

            ' Writes offsets around the average, then four zeros; for example, run 14 gives
            ' 14~14~13~12~14~16~18~0~0~0~0~. The offsets are applied after the 0..20 clamp.
            total = run.ToString & "~" & run.ToString & "~" & (run - 1).ToString & "~" & (run - 2).ToString & "~" & run.ToString & "~" & (run + 2).ToString & _
                    "~" & (run + 4).ToString & "~0~0~0~0~"

            xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN/PROFICIENCY")
            xnode.InnerText = total
            xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN")
            xnode.SetAttribute("out0", 0)
            xnode.SetAttribute("out1", 0)
            xnode.SetAttribute("out2", 0)

        Else
            'flat run
            xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN")
            xnode.SetAttribute("out0", 0)
            xnode.SetAttribute("out1", 0)
            xnode.SetAttribute("out2", 0)
            ' tot is the tcIO total per tc total, per thousand, with the denominator forced to at
            ' least 1.
            xnode.SetAttribute("tot", Int(oldcount / Max(outcount, 1) * 1000 + 0.5).ToString)

            total = ""
            For z = 0 To 10
                outcount = tc(z)
                oldcount = tcIO(z)
                run = BaserunBases(z)
                ' Zero denominators become 1 so that neither per-thousand ratio divides by zero.
                If run = 0 Then run = 1
                run = Int(BaserunOuts(z) / run * 1000 + 0.5)
                If outcount = 0 Then outcount = 1
                oldcount = Int(oldcount / outcount * 1000 + 0.5)
                ' The rating is centred on 14. Baseline 100 and team 80 gives 20 / 10 + 14.5 =
                ' 16.5, which floors to 16, then is clamped to 0..20. A team ratio below the
                ' baseline raises the rating.
                oldcount = Int((run - oldcount) / (Max(run, 1) / 10) + 14.5)
                oldcount = MinMax(oldcount, 0, 20)
                total = total & CStr(oldcount) & "~"
            Next z
            xnode = xmlBB.SelectSingleNode("/LEAGUEDATA/LEAGUE/TEAMDATA[" & x & "]/COACH/RUN/PROFICIENCY")
            xnode.InnerText = total
        End If

    End Sub

    Private Sub tbBtnGenerateAll_Click(sender As Object, e As EventArgs) Handles tbBtnGenerateAll.Click
        ' The current team is saved so that it can be set again and redisplayed after every team
        ' is processed.
        Dim TCRHolder As Short = TeamCurrentRecord

        ' Team slots run from 1 to 80, and slots with empty initials are skipped. DoEvents lets
        ' the team label repaint between teams.
        For i As Short = 1 To 80
            Application.DoEvents()
            tbLblTeam.Text = TeamInitials(i)

            If TeamInitials(i) <> "" Then GenerateCoach(i)

        Next i

        TeamCurrentRecord = TCRHolder
        ShowCoach(TCRHolder)
    End Sub

End Class
