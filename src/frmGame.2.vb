' Closes the game window (asking for confirmation only while a game is unfinished) and runs a
' timer that switches itself off after two ticks.
Option Strict Off
Option Explicit On

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    Private Shared random As New Random()

    Private Sub tbBtnExit_Click(sender As Object, e As System.EventArgs) Handles tbBtnExit.Click, mnuExit.Click

        Dim DialogResult As DialogResult
        ' GameEnd is compared as text, so only the exact string "False" brings up the prompt.
        If GameEnd = "False" Then
            DialogResult = MsgBox("Are you sure you want to quit the game before it is finished?", MsgBoxStyle.OkCancel, "Quit?")
            PauseFlag = False
            CancelFlag = False
            If DialogResult = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' Reached on OK or when no prompt was shown; resets shared state and saves settings before
        ' closing.
        CancelFlag = True
        BC = ""
        Visitor = 0
        Home = 0
        SaveSettings()
        picStadium.Dispose()
        Me.Close() : Me.Dispose()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        tmrCtr += 1
        ' Stops the timer on the second tick and resets the counter, so each enabling lasts two
        ' intervals.
        If tmrCtr >= 2 Then
            tmrCtr = 0
            Timer1.Enabled = False
        End If


    End Sub

End Class
