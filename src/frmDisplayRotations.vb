''' <summary>
''' Shows the visitor and home rotations in two embedded browsers, visitor first, then sizes the
''' form from Form1. ShowRotation writes WebRotation's HTML for a team to a file beside the
''' executable and points the matching pane at it.
''' </summary>
Public Class frmDisplayRotations

    Private Sub tbBtnClose_Click(sender As Object, e As EventArgs) Handles tbBtnClose.Click
        Me.Close()
    End Sub

    Private Sub frmDisplayRotations_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ShowRotation([Global].Visitor)
        ShowRotation([Global].Home)
        Me.Left = Form1.Width * 0.1
        Me.Top = Form1.Height * 0.1
        Me.Width = Form1.Width * 0.8
        Me.Height = Form1.Height * 0.8


    End Sub

    Private Sub ShowRotation(ByVal Tm As Short)
        Dim retry As Short
        Dim s As String
        Dim fp As Short
        s = WebRotation(Tm)
        fp = FreeFile()
        retry = 0
        Do
            retry = retry + 1
            Try

                ' Any team other than Visitor goes to the home pane, which has its own file, so
                ' writing the home page leaves the visitor pane's tmp.htm intact.
                If Tm = Visitor Then
                    FileOpen(fp, Application.StartupPath & "\tmp.htm", OpenMode.Output, OpenAccess.Write)
                    Print(fp, s)
                    FileClose(fp)
                    WebBrowserV.Navigate(Application.StartupPath & "\tmp.htm")
                    WebBrowserV.BringToFront()
                Else
                    FileOpen(fp, Application.StartupPath & "\tmpp.htm", OpenMode.Output, OpenAccess.Write)
                    Print(fp, s)
                    FileClose(fp)
                    WebBrowserH.Navigate(Application.StartupPath & "\tmpp.htm")
                    WebBrowserH.BringToFront()
                End If
                ' Errors are caught without a message, so after 11 failed attempts the pane is
                ' left as it was.
                retry = -1
            Catch ex As Exception
            End Try
        Loop Until retry = -1 Or retry > 10
    End Sub


End Class
