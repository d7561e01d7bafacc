' Loads one player record from the shared xmlBB document into the editor form's controls,
' addressing it by its 1-based position among the PLAYER elements under /LEAGUEDATA/PLAYERDATA.
' ShowPlayer reads the record in a fixed order and copies each value into a text box or combo box:
' identity and rating attributes, chart strings split field by field through TildaParser,
' per-position fielding charts, ball-strike count attributes and matchup attributes. Before that
' it shades the name boxes by comparing season totals with the qualification minimums. It then
' clears and refills the statistics displays through the form's other Show routines, derives pull
' and ground/fly ratios, and picks which tab pages to show. Every node and attribute it names must
' exist, because no lookup result is checked for Nothing before it is used.
Imports System.Xml

Partial Public Class frmPlayerEditor
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Fills every editor control from the p-th PLAYER element of xmlBB. p is 1-based because XPath
  ''' positional predicates start at 1, so PLAYER[0] would match nothing; values below 1 leave the
  ''' form untouched. Callers must also keep p no larger than PlayerLast, because p becomes the
  ''' Value of a scroll bar whose Maximum is PlayerLast, and a scroll bar rejects a Value above its
  ''' Maximum with an ArgumentOutOfRangeException.
  ''' </summary>
  Public Sub ShowPlayer(ByVal p As Int16)
    'p is the xml player record
    If p < 1 Then Exit Sub 'Get out
    ' el is reused for each lookup below. Each SelectSingleNode result replaces the previous one,
    ' so a block reads only from the node fetched directly above it.
    Dim el As XmlElement
    ' pos(1) to pos(9) hold field 1 of each FIELD/STATS[n] entry, indexed like the POS elements;
    ' element 0 is allocated but never read. Val turns non-numeric or empty text into 0, so a
    ' position with nothing there counts as 0.
    Dim pos(9) As Int16
    ' The Maximum is refreshed on every call so the scroll bar's range follows PlayerLast. It is
    ' set before Value, so the new Value is checked against the current range.
    HScrollBar1.Maximum = PlayerLast
    HScrollBar1.Value = p
    lblRecord.Text = p.ToString

    ' Both name boxes are reset to white first. The checks below only ever darken them, so without
    ' this reset a shade left from the previously shown player would stay on a player who
    ' qualifies.
    txtFirstName.BackColor = Color.White
    txtLastName.BackColor = Color.White
    'See if pitcher qualifies
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/STATS")
    ' A positive FindPos result for position 1 sends the record down the pitcher test, and any
    ' other result applies the batter test. A record that passes this check is judged only by the
    ' pitcher minimums, never the batter ones.
    If FindPos(p, 1) > 0 Then
      'Pitcher
      If Val(el.Attributes("IP").InnerText.Trim) < PitcherMin And Val(el.Attributes("G").InnerText.Trim) < PitcherGmsMin And Val(el.Attributes("GS").InnerText.Trim) < PitcherGSMin Then
        txtFirstName.BackColor = Color.Wheat
        txtLastName.BackColor = Color.Wheat
        ' The BurlyWood tier sits inside the Wheat test, so it needs the full three-way shortfall
        ' and also IP below PitcherMin2. For example, with IP 10, the three-way test met and
        ' PitcherMin2 above 10, the boxes end BurlyWood.
        If Val(el.Attributes("IP").InnerText.Trim) < PitcherMin2 Then
          txtFirstName.BackColor = Color.BurlyWood
          txtLastName.BackColor = Color.BurlyWood
        End If
      End If
    Else
      'Batter
      If Val(el.Attributes("G").InnerText.Trim) < BatterGmsMin And Val(el.Attributes("AB").InnerText.Trim) < BatterMin Then
        txtFirstName.BackColor = Color.Wheat
        txtLastName.BackColor = Color.Wheat
        ' This is the same second tier as for pitchers, keyed on at-bats against BatterMin2 and
        ' reachable only from inside the Wheat branch.
        If Val(el.Attributes("AB").InnerText.Trim) < BatterMin2 Then
          txtFirstName.BackColor = Color.BurlyWood
          txtLastName.BackColor = Color.BurlyWood
        End If
      End If
    End If


    'Set up the main record
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]")
    txtFirstName.Text = el.Attributes("first").InnerText.Trim
    txtLastName.Text = el.Attributes("last").InnerText.Trim
    txtAge.Text = el.Attributes("age").InnerText.Trim
    txtPro.Text = el.Attributes("MLB").InnerText.Trim
    txtPro2.Text = el.Attributes("MLB2").InnerText.Trim
    txtPro3.Text = el.Attributes("MLB3").InnerText.Trim
    txtLeague.Text = el.Attributes("league").InnerText.Trim
    txtRetro.Text = el.Attributes("retro").InnerText.Trim
    txtSeason.Text = el.Attributes("season").InnerText.Trim
    cboArm.Text = el.Attributes("arm").InnerText.Trim
    cboArmC.Text = el.Attributes("armC").InnerText.Trim
    cboInjury.Text = el.Attributes("inj").InnerText.Trim
    cboBats.Text = el.Attributes("bats").InnerText.Trim
    cboThrow.Text = el.Attributes("throws").InnerText.Trim
    txtStatus.Text = el.Attributes("status1").InnerText.Trim

    ' The HIT attributes hold single-value ratings and are copied straight into combo boxes with
    ' no parsing.
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT")
    cboPullL.Text = el.Attributes("LPull").InnerText.Trim
    cboPullR.Text = el.Attributes("RPull").InnerText.Trim
    cboRun.Text = el.Attributes("run").InnerText.Trim
    cboJump.Text = el.Attributes("jump").InnerText.Trim
    cboSteal.Text = el.Attributes("steal").InnerText.Trim
    cboClutchHit.Text = el.Attributes("clutch").InnerText.Trim

    'Pitch
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH")
    txtEnduranceS.Text = el.Attributes("enduranceStart").InnerText.Trim
    txtEnduranceR.Text = el.Attributes("enduranceRelief").InnerText.Trim
    txtPitchS.Text = el.Attributes("pitchCountStart").InnerText.Trim
    txtPitchR.Text = el.Attributes("pitchCountRelief").InnerText.Trim
    cboCloser.Text = el.Attributes("closer").InnerText.Trim
    cboHold.Text = el.Attributes("hold").InnerText.Trim

    'Runner Duo Pitcher
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH")
    txtHoldsRunners.Text = el.Attributes("hold").InnerText.Trim
    txtEnduranceR.Text = el.Attributes("enduranceRelief").InnerText.Trim
    txtEnduranceS.Text = el.Attributes("enduranceStart").InnerText.Trim
    txtPitchR.Text = el.Attributes("pitchCountRelief").InnerText.Trim
    txtPitchS.Text = el.Attributes("pitchCountStart").InnerText.Trim
    cboCloser.Text = el.Attributes("closer").InnerText.Trim

    'Fast and Breaking ball against LHB
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/vsLHBFast")
    txtVsLFastGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsLFast2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsLFast3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsLFast4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsLFast5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsLFast6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsLFast7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsLFast8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsLFast9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsLFast10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsLFast11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsLFast12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/vsLHBBrk")
    txtVsLBrkGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsLBrk2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsLBrk3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsLBrk4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsLBrk5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsLBrk6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsLBrk7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsLBrk8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsLBrk9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsLBrk10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsLBrk11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsLBrk12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Fast and Breaking ball against RHB
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/vsRHBFast")
    txtVsRFastGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsRFast2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsRFast3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsRFast4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsRFast5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsRFast6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsRFast7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsRFast8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsRFast9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsRFast10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsRFast11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsRFast12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/vsRHBBrk")
    txtVsRBrkGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsRBrk2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsRBrk3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsRBrk4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsRBrk5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsRBrk6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsRBrk7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsRBrk8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsRBrk9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsRBrk10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsRBrk11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsRBrk12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Hitter vs Pitch
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsLHP")
    txtVsLHPGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsLHP2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsLHP3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsLHP4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsLHP5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsLHP6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsLHP7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsLHP8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsLHP9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsLHP10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsLHP11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsLHP12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsRHP")
    txtVsRHPGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsRHP2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsRHP3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsRHP4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsRHP5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsRHP6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsRHP7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsRHP8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsRHP9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsRHP10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsRHP11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsRHP12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    ' The infield and outfield charts are kept separately for each side. Their box names put the
    ' side letter at the end (L or R) rather than in the middle as the pitching boxes do.
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsLIF")
    txtVsIFGradeL.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsIF2L.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsIF3L.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsIF4L.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsIF5L.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsIF6L.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsIF7L.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsIF8L.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsIF9L.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsIF10L.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsIF11L.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsIF12L.Text = TildaParser(el.InnerText.Trim, 12, 12)

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsRIF")
    txtVsIFGradeR.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsIF2R.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsIF3R.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsIF4R.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsIF5R.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsIF6R.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsIF7R.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsIF8R.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsIF9R.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsIF10R.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsIF11R.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsIF12R.Text = TildaParser(el.InnerText.Trim, 12, 12)

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsLOF")
    txtVsOFGradeL.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsOF2L.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsOF3L.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsOF4L.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsOF5L.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsOF6L.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsOF7L.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsOF8L.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsOF9L.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsOF10L.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsOF11L.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsOF12L.Text = TildaParser(el.InnerText.Trim, 12, 12)


    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsROF")
    txtVsOFGradeR.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtVsOF2R.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtVsOF3R.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtVsOF4R.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtVsOF5R.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtVsOF6R.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtVsOF7R.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtVsOF8R.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtVsOF9R.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtVsOF10R.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtVsOF11R.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtVsOF12R.Text = TildaParser(el.InnerText.Trim, 12, 12)


    ' The power charts are likewise split into left and right, each with the standard
    ' grade-plus-eleven layout.
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsLPwr")
    txtPowerGradeL.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPwrL2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPwrL3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPwrL4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPwrL5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPwrL6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPwrL7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPwrL8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPwrL9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPwrL10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPwrL11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPwrL12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/vsRPwr")
    txtPowerGradeR.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPwrR2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPwrR3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPwrR4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPwrR5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPwrR6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPwrR7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPwrR8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPwrR9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPwrR10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPwrR11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPwrR12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Set up fielders
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD")
    ' cboCCall gets +0 here. A few steps later it is replaced by the catcher POS element's
    ' callGame attribute, so the value the user sees comes from the file.
    cboCCall.Text = "+0"

    'Pitcher
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[1]")
    txtPosPGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPosP2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPosP3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPosP4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPosP5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPosP6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPosP7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPosP8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPosP9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPosP10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPosP11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPosP12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[1]")
    ' Only field 1 of the STATS entry is kept. The second argument passed to TildaParser is 12
    ' here, the same as for the charts. The resulting pos(1) is later ORed with FindPos to decide
    ' whether fielding statistics are shown.
    pos(1) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    'Catcher
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[2]")
    txtPosCGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPosC2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPosC3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPosC4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPosC5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPosC6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPosC7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPosC8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPosC9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPosC10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPosC11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPosC12.Text = TildaParser(el.InnerText.Trim, 12, 12)
    ' callGame is read from the catcher's POS element, not from FIELD, and POS[2] is the only
    ' element whose attributes are read in the fielding section.
    cboCCall.Text = el.Attributes("callGame").InnerText.Trim

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[2]")
    ' STATS[2] pairs with POS[2]. The n in STATS[n] and pos(n) must stay aligned with POS[n] and
    ' with the number later passed to ShowStatsFielder.
    pos(2) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    '1B
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[3]")
    txtPos1BGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPos1B2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPos1B3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPos1B4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPos1B5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPos1B6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPos1B7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPos1B8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPos1B9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPos1B10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPos1B11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPos1B12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[3]")
    pos(3) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    '2B
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[4]")
    txtPos2BGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPos2B2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPos2B3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPos2B4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPos2B5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPos2B6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPos2B7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPos2B8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPos2B9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPos2B10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPos2B11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPos2B12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[4]")
    pos(4) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    '3B
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[5]")
    txtPos3BGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPos3B2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPos3B3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPos3B4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPos3B5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPos3B6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPos3B7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPos3B8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPos3B9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPos3B10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPos3B11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPos3B12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[5]")
    pos(5) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    'SS
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[6]")
    txtPosSSGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPosSS2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPosSS3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPosSS4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPosSS5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPosSS6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPosSS7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPosSS8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPosSS9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPosSS10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPosSS11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPosSS12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[6]")
    pos(6) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    'LF
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[7]")
    txtPosLFGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPosLF2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPosLF3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPosLF4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPosLF5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPosLF6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPosLF7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPosLF8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPosLF9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPosLF10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPosLF11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPosLF12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[7]")
    pos(7) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    'CF
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[8]")
    txtPosCFGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPosCF2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPosCF3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPosCF4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPosCF5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPosCF6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPosCF7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPosCF8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPosCF9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPosCF10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPosCF11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPosCF12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[8]")
    pos(8) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    'RF
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/POS[9]")
    txtPosRFGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtPosRF2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtPosRF3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtPosRF4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtPosRF5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtPosRF6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtPosRF7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtPosRF8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtPosRF9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtPosRF10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtPosRF11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtPosRF12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Be sure this is > 0 or initialized to 0
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/FIELD/STATS[9]")
    ' pos(9) is the last entry. After this every slot from 1 to 9 has been set, which the fielder
    ' checks below rely on.
    pos(9) = Val(TildaParser(el.InnerText.Trim, 12, 1))
    '******End Field setup*************

    'Get setup for sac bunt
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/Bunt")
    ' The bunt chart lives under HIT and uses the standard chart layout.
    txtBuntGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtBunt2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtBunt3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtBunt4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtBunt5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtBunt6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtBunt7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtBunt8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtBunt9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtBunt10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtBunt11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtBunt12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Get the Hit and Run
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/HnR")
    ' The hit-and-run chart also lives under HIT, and its boxes carry the txtHR prefix.
    txtHRGrade.Text = TildaParser(el.InnerText.Trim, 12, 0)
    txtHR2.Text = TildaParser(el.InnerText.Trim, 12, 2)
    txtHR3.Text = TildaParser(el.InnerText.Trim, 12, 3)
    txtHR4.Text = TildaParser(el.InnerText.Trim, 12, 4)
    txtHR5.Text = TildaParser(el.InnerText.Trim, 12, 5)
    txtHR6.Text = TildaParser(el.InnerText.Trim, 12, 6)
    txtHR7.Text = TildaParser(el.InnerText.Trim, 12, 7)
    txtHR8.Text = TildaParser(el.InnerText.Trim, 12, 8)
    txtHR9.Text = TildaParser(el.InnerText.Trim, 12, 9)
    txtHR10.Text = TildaParser(el.InnerText.Trim, 12, 10)
    txtHR11.Text = TildaParser(el.InnerText.Trim, 12, 11)
    txtHR12.Text = TildaParser(el.InnerText.Trim, 12, 12)

    'Get Counts for Pitcher
    txtCnt00.Clear()
    ' The twelve pitcher count boxes are emptied before the COUNT lookup. If the node or an
    ' attribute is missing and a read fails, they are left blank rather than showing the previous
    ' player's counts.
    txtCnt01.Clear()
    txtCnt02.Clear()
    txtCnt10.Clear()
    txtCnt11.Clear()
    txtCnt12.Clear()
    txtCnt20.Clear()
    txtCnt21.Clear()
    txtCnt22.Clear()
    txtCnt30.Clear()
    txtCnt31.Clear()
    txtCnt32.Clear()

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/COUNT")
    ' COUNT attributes are named c followed by balls, a hyphen and strikes, covering 0–3 balls by
    ' 0–2 strikes. They map to boxes named txtCnt plus balls and strikes, so c3-2 lands in
    ' txtCnt32.
    txtCnt00.Text = el.Attributes("c0-0").InnerText.Trim
    txtCnt01.Text = el.Attributes("c0-1").InnerText.Trim
    txtCnt02.Text = el.Attributes("c0-2").InnerText.Trim
    txtCnt10.Text = el.Attributes("c1-0").InnerText.Trim
    txtCnt11.Text = el.Attributes("c1-1").InnerText.Trim
    txtCnt12.Text = el.Attributes("c1-2").InnerText.Trim
    txtCnt20.Text = el.Attributes("c2-0").InnerText.Trim
    txtCnt21.Text = el.Attributes("c2-1").InnerText.Trim
    txtCnt22.Text = el.Attributes("c2-2").InnerText.Trim
    txtCnt30.Text = el.Attributes("c3-0").InnerText.Trim
    txtCnt31.Text = el.Attributes("c3-1").InnerText.Trim
    txtCnt32.Text = el.Attributes("c3-2").InnerText.Trim
    ' cpit from the pitcher COUNT element goes to txtCntBat, while the cpit of COUNTB goes to
    ' txtCntBatPit below.
    txtCntBat.Text = el.Attributes("cpit").InnerText.Trim
    'Counts for batter
    txtCntBat00.Clear()
    txtCntBat01.Clear()
    txtCntBat02.Clear()
    txtCntBat10.Clear()
    txtCntBat11.Clear()
    txtCntBat12.Clear()
    txtCntBat20.Clear()
    txtCntBat21.Clear()
    txtCntBat22.Clear()
    txtCntBat30.Clear()
    txtCntBat31.Clear()
    txtCntBat32.Clear()

    ' COUNTB uses the same twelve attribute names as COUNT and fills the txtCntBat boxes with the
    ' same balls-strikes mapping.
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/COUNTB")
    txtCntBat00.Text = el.Attributes("c0-0").InnerText.Trim
    txtCntBat01.Text = el.Attributes("c0-1").InnerText.Trim
    txtCntBat02.Text = el.Attributes("c0-2").InnerText.Trim
    txtCntBat10.Text = el.Attributes("c1-0").InnerText.Trim
    txtCntBat11.Text = el.Attributes("c1-1").InnerText.Trim
    txtCntBat12.Text = el.Attributes("c1-2").InnerText.Trim
    txtCntBat20.Text = el.Attributes("c2-0").InnerText.Trim
    txtCntBat21.Text = el.Attributes("c2-1").InnerText.Trim
    txtCntBat22.Text = el.Attributes("c2-2").InnerText.Trim
    txtCntBat30.Text = el.Attributes("c3-0").InnerText.Trim
    txtCntBat31.Text = el.Attributes("c3-1").InnerText.Trim
    txtCntBat32.Text = el.Attributes("c3-2").InnerText.Trim
    txtCntBatPit.Text = el.Attributes("cpit").InnerText.Trim

    'Get matchup data
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/MATCH")
    ' MATCH attributes use an L or R prefix followed by a position or category code. The L group
    ' fills the boxes ending in L and the R group the boxes ending in R, twelve of each.
    txtMatchPwrL.Text = el.Attributes("LPw").InnerText.Trim  'Left
    txtMatchPL.Text = el.Attributes("LP").InnerText.Trim  'Pitcher
    txtMatchCL.Text = el.Attributes("LC").InnerText.Trim  'Catcher
    txtMatch1BL.Text = el.Attributes("L1B").InnerText.Trim  '1B
    txtMatch2BL.Text = el.Attributes("L2B").InnerText.Trim  '2B
    txtMatch3BL.Text = el.Attributes("L3B").InnerText.Trim  '3B
    txtMatchSSL.Text = el.Attributes("LSS").InnerText.Trim 'SS
    txtMatchLFL.Text = el.Attributes("LLF").InnerText.Trim  'LF
    txtMatchCFL.Text = el.Attributes("LCF").InnerText.Trim  'CF
    txtMatchRFL.Text = el.Attributes("LRF").InnerText.Trim  'RF
    txtMatchvsPL.Text = el.Attributes("LvsP").InnerText.Trim  'LvsP
    txtMatchPrkL.Text = el.Attributes("LPrk").InnerText.Trim 'Park

    txtMatchPwrR.Text = el.Attributes("RPw").InnerText.Trim  'Right
    txtMatchPR.Text = el.Attributes("RP").InnerText.Trim  'Pitcher
    txtMatchCR.Text = el.Attributes("RC").InnerText.Trim  'Catcher
    txtMatch1BR.Text = el.Attributes("R1B").InnerText.Trim '1B
    txtMatch2BR.Text = el.Attributes("R2B").InnerText.Trim '2B
    txtMatch3BR.Text = el.Attributes("R3B").InnerText.Trim '3B
    txtMatchSSR.Text = el.Attributes("RSS").InnerText.Trim 'SS
    txtMatchLFR.Text = el.Attributes("RLF").InnerText.Trim 'LF
    txtMatchCFR.Text = el.Attributes("RCF").InnerText.Trim 'CF
    txtMatchRFR.Text = el.Attributes("RRF").InnerText.Trim 'RF
    txtMatchvsPR.Text = el.Attributes("RvsP").InnerText.Trim  'RvsP
    txtMatchPrkR.Text = el.Attributes("RPrk").InnerText.Trim 'Park

    'Statistics. 
    ClearStats()
    ' ClearStats runs first, so the Show routines that follow start from empty statistic displays.
    ' Each of them receives the same record index p, and they run for every player whether or not
    ' the record is a pitcher.
    ShowStatsPlayer(p) 'Regular player stats
    ShowStatsLeagueAverages(p)
    ShowStatsPitcher(p) 'my invention
    ShowLeagueStats(p)
    ShowStatsLineupSlots(p)
    ShowSurveysTango(p)
    ShowPitchFX(p)
    ' All nine fielding buttons are disabled on every call, so none keeps the enabled state it had
    ' for the previously shown player. The position checks below run only after this reset.
    btnFieldingP.Enabled = False
    btnFieldingC.Enabled = False
    btnFielding1B.Enabled = False
    btnFielding2B.Enabled = False
    btnFielding3B.Enabled = False
    btnFieldingSS.Enabled = False
    btnFieldingLF.Enabled = False
    btnFieldingCF.Enabled = False
    btnFieldingRF.Enabled = False

    'Has to display all positions a player fields
    If FindPos(p, "1") > 0 Or pos(1) > 0 Then ShowStatsFielder(1)
    ' A position's fielding statistics are shown when FindPos reports that position for the player
    ' or the pos(n) value read above is positive. The digit passed to FindPos matches both the pos
    ' index and the ShowStatsFielder argument. For example, a player whose FindPos gives 0 for
    ' position 7 but whose STATS[7] field 1 reads 3 still gets ShowStatsFielder(7).
    If FindPos(p, "2") > 0 Or pos(2) > 0 Then ShowStatsFielder(2)
    If FindPos(p, "3") > 0 Or pos(3) > 0 Then ShowStatsFielder(3)
    If FindPos(p, "4") > 0 Or pos(4) > 0 Then ShowStatsFielder(4)
    If FindPos(p, "5") > 0 Or pos(5) > 0 Then ShowStatsFielder(5)
    If FindPos(p, "6") > 0 Or pos(6) > 0 Then ShowStatsFielder(6)
    If FindPos(p, "7") > 0 Or pos(7) > 0 Then ShowStatsFielder(7)
    If FindPos(p, "8") > 0 Or pos(8) > 0 Then ShowStatsFielder(8)
    If FindPos(p, "9") > 0 Or pos(9) > 0 Then ShowStatsFielder(9)


    'Pull left/right L
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
    ' The pull share is (f57 + f59) / (f57 + f59 + f55 + f61), where fn is the numeric value of
    ' field n of the STATSvsLHP string. The sum test keeps the division from running on zero, and
    ' when all four fields are 0 the box gets 0.5. With 10, 5, 20 and 15 in fields 57, 59, 55 and
    ' 61 the result is 15 / 50 = 0.3, which the .00 format shows as .30 with no leading zero,
    ' unlike the 0.5 fallback.
    If Val(TildaParser(el.InnerText.Trim, 0, 57)) + Val(TildaParser(el.InnerText.Trim, 0, 59)) + Val(TildaParser(el.InnerText.Trim, 0, 55)) + Val(TildaParser(el.InnerText.Trim, 0, 61)) > 0 Then
      txtPullLeftPctL.Text = Format((Val(TildaParser(el.InnerText.Trim, 0, 57)) + Val(TildaParser(el.InnerText.Trim, 0, 59))) / (Val(TildaParser(el.InnerText.Trim, 0, 57)) + Val(TildaParser(el.InnerText.Trim, 0, 59)) + Val(TildaParser(el.InnerText.Trim, 0, 55)) + Val(TildaParser(el.InnerText.Trim, 0, 61))), ".00")
    Else
      txtPullLeftPctL.Text = "0.5"
    End If

    'Pull left/right R
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
    ' The same test, formula and 0.5 fallback are applied to the STATSvsRHP string, feeding
    ' txtPullLeftPctR.
    If Val(TildaParser(el.InnerText.Trim, 0, 57)) + Val(TildaParser(el.InnerText.Trim, 0, 59)) + Val(TildaParser(el.InnerText.Trim, 0, 55)) + Val(TildaParser(el.InnerText.Trim, 0, 61)) > 0 Then
      txtPullLeftPctR.Text = Format((Val(TildaParser(el.InnerText.Trim, 0, 57)) + Val(TildaParser(el.InnerText.Trim, 0, 59))) / (Val(TildaParser(el.InnerText.Trim, 0, 57)) + Val(TildaParser(el.InnerText.Trim, 0, 59)) + Val(TildaParser(el.InnerText.Trim, 0, 55)) + Val(TildaParser(el.InnerText.Trim, 0, 61))), ".00")
    Else
      txtPullLeftPctR.Text = "0.5"
    End If


    'Grounders vs flyers L
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsLHP")
    ' The batter ground/fly ratio is f62 / (f64 + f65) from STATSvsLHP. Both f62 and the
    ' denominator must be positive; otherwise the box shows 1, so a record with a zero in field 62
    ' shows 1 rather than 0. For example, 30 over 12 + 8 gives 1.5, shown as 1.50.
    If Val(TildaParser(el.InnerText.Trim, 0, 62)) > 0 And Val(TildaParser(el.InnerText.Trim, 0, 64)) + Val(TildaParser(el.InnerText.Trim, 0, 65)) > 0 Then
      txtGFRatioBatL.Text = Format(Val(TildaParser(el.InnerText.Trim, 0, 62)) / (Val(TildaParser(el.InnerText.Trim, 0, 64)) + Val(TildaParser(el.InnerText.Trim, 0, 65))), ".00")
    Else
      txtGFRatioBatL.Text = "1"
    End If
    'Grounders vs flyers R
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/HIT/STATSvsRHP")
    ' The right side repeats the test and formula on the STATSvsRHP string.
    If Val(TildaParser(el.InnerText.Trim, 0, 62)) > 0 And Val(TildaParser(el.InnerText.Trim, 0, 64)) + Val(TildaParser(el.InnerText.Trim, 0, 65)) > 0 Then
      txtGFRatioBatR.Text = Format(Val(TildaParser(el.InnerText.Trim, 0, 62)) / (Val(TildaParser(el.InnerText.Trim, 0, 64)) + Val(TildaParser(el.InnerText.Trim, 0, 65))), ".00")
    Else
      txtGFRatioBatR.Text = "1"
    End If


    'Pitch Grounders vs Flyers
    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsLHB")
    ' The pitcher ratio uses fields 72, 74 and 75 of the PITCH STATSvsLHB string in the same way:
    ' f72 / (f74 + f75) when f72 and the denominator are both positive, and 1 otherwise. With 40,
    ' 15 and 5 it gives 40 / 20 = 2, shown as 2.00.
    If Val(TildaParser(el.InnerText.Trim, 0, 72)) > 0 And Val(TildaParser(el.InnerText.Trim, 0, 74)) + Val(TildaParser(el.InnerText.Trim, 0, 75)) > 0 Then
      txtGFRatioL.Text = Format(Val(TildaParser(el.InnerText.Trim, 0, 72)) / (Val(TildaParser(el.InnerText.Trim, 0, 74)) + Val(TildaParser(el.InnerText.Trim, 0, 75))), ".00")
    Else
      txtGFRatioL.Text = "1"
    End If

    el = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/PITCH/STATSvsRHB")
    ' For right-handed batters the same fields and fallback are read from STATSvsRHB.
    If Val(TildaParser(el.InnerText.Trim, 0, 72)) > 0 And Val(TildaParser(el.InnerText.Trim, 0, 74)) + Val(TildaParser(el.InnerText.Trim, 0, 75)) > 0 Then
      txtGFRatioR.Text = Format(Val(TildaParser(el.InnerText.Trim, 0, 72)) / (Val(TildaParser(el.InnerText.Trim, 0, 74)) + Val(TildaParser(el.InnerText.Trim, 0, 75))), ".00")
    Else
      txtGFRatioR.Text = "1"
    End If

    'Get the notes
    txtNotes.Text = xmlBB.SelectSingleNode("/LEAGUEDATA/PLAYERDATA/PLAYER[" & p & "]/NOTES").InnerText.Trim

    'Set the correct tab page
    If TabControl2.SelectedIndex = 2 Then
      ' When TabControl2 is already on index 2 the tabs stay as they are. Stepping through players
      ' therefore keeps that page open, and TabControl1 keeps its current page too.
      TabControl2.SelectedIndex = 2 'Only show this one for if you click Surveys
    Else
      ' Otherwise, a record that passes the FindPos check for position 1 always opens on page 0 of
      ' both tab controls.
      If FindPos(p, "1") > 0 Then
        TabControl1.SelectedIndex = 0
        TabControl2.SelectedIndex = 0
      Else
        ' For other records, a TabControl2 index other than 0, 1 or 2 moves TabControl1 to page 4
        ' and TabControl2 to page 2; an index of 0 or 1 moves both controls to page 1. For
        ' example, a batter shown while TabControl2 is on page 0 ends with both controls on page
        ' 1.
        If TabControl2.SelectedIndex <> 0 And TabControl2.SelectedIndex <> 1 Then
          TabControl1.SelectedIndex = 4
          TabControl2.SelectedIndex = 2
        Else
          TabControl1.SelectedIndex = 1
          TabControl2.SelectedIndex = 1
        End If
      End If
    End If

  End Sub

End Class
