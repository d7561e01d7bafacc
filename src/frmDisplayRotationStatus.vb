''' <summary>
''' Shows one team's rotation, the team in TeamCurrentRecord, as an HTML page in an embedded
''' browser, then sizes the form from Form1. ShowRotation writes WebRotation's HTML to tmp.htm
''' beside the executable and points WebBrowser1 at it.
''' </summary>
Public Class frmDisplayRotationStatus

    Private Sub tbBtnClose_Click(sender As Object, e As EventArgs) Handles tbBtnClose.Click
        Me.Close()
    End Sub

    Private Sub frmDisplayRotationStatus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowRotation(TeamCurrentRecord)

        ' The form is inset 10% and sized 80% of Form1, so a 1000-wide Form1 gives Left 100 and
        ' Width 800; the offsets count from the screen origin, not Form1's position.
        Me.Left = Form1.Width * 0.1
        Me.Top = Form1.Height * 0.1
        Me.Width = Form1.Width * 0.8
        Me.Height = Form1.Height * 0.8


    End Sub

    ''' <summary>
    ''' Makes up to 11 attempts and reports the last error if all fail. It writes the same tmp.htm file as the visitor
    ''' pane of frmDisplayRotations.
    ''' </summary>
    Private Sub ShowRotation(ByVal Tm As Short)
        Dim retry As Short
        Dim s As String
        Dim lastError As String = ""
        Dim fp As Short
        s = WebRotation(Tm)
        fp = FreeFile()
        retry = 0
        Do
            retry = retry + 1
            Try
                FileOpen(fp, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                Print(fp, s)
                FileClose(fp)
                WebBrowser1.Navigate(Application.StartupPath & "\tmp.htm")
                WebBrowser1.BringToFront()
                ' On success, -1 ends the loop; a failed attempt leaves retry at its count, so it
                ' reaches 11 after the last try.
                retry = -1
            Catch ex As Exception
                lastError = ex.Message
            End Try
        Loop Until retry = -1 Or retry > 10
        If retry > 10 Then
            MsgBox("Unable to display the rotation: " & lastError, MsgBoxStyle.Exclamation)
        End If

    End Sub

End Class
