' Menu handlers that switch the game into AutoPlay, either through a chosen inning (asking which
' mode to revert to afterwards) or, after confirmation, for the rest of the game.
Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Private Sub mnuAutoPlayThroughInning3_Click(sender As System.Object, e As System.EventArgs) Handles mnuAutoPlayThroughInning3.Click, mnuAutoPlayThroughInning4.Click, mnuAutoPlayThroughInning5.Click, mnuAutoPlayThroughInning6.Click, mnuAutoPlayThroughInning7.Click
        ' Each inning menu item carries its inning number in Tag, so Val turns "5" into 5; a
        ' non-numeric tag gives 0.
        AutoPlayThroughInning = Val(sender.tag)
        rtfPBP.Text = "Game will begin in AutoPlay through inning " & sender.tag & " after you press " & Chr(34) & "Begin Game" & Chr(34) & "."
        Dim t As String() = {"Normal", "Helper"}
        AltMsgBox.PatchMsgBox(t)
        Dim TheRevertTo As Integer = MsgBox("When AutoPlay is finished, which mode do you want the game to revert to?", MsgBoxStyle.YesNo)
        ' 6 is the Yes result, the first button; any other answer selects HELPER.
        If TheRevertTo = 6 Then
            AutoPlayRevertTo = "NORMAL"

        Else
            AutoPlayRevertTo = "HELPER"
        End If
        ProgramType = "AutoPlay"
    End Sub

    Private Sub mnuAutoPlayRestOfGame_Click(sender As System.Object, e As System.EventArgs) Handles mnuAutoPlayRestOfGame.Click

        Dim TheResponse As Integer = MsgBox("This will AutoPlay the rest of this game.  Continue?", MsgBoxStyle.YesNo)

        If TheResponse = 6 Then
            AutoPlayThroughInning = 0
            ProgramType = "AutoPlay"
            ' Unlike the inning handler, this one also records the mode in the stats XML and
            ' updates the command buttons at once.
            xmlStats.SelectSingleNode("/STATSDATA/TYPEOFGAME").Attributes("ProgramType").InnerText = "AutoPlay"
            CommandButtonsAutoPlay()
        End If
    End Sub

End Class
