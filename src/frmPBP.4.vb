' Shows the bundled ResultNumbers.pdf in a browser panel laid over the form's main layout, and
' hides that panel again. The show handler retries on exceptions and disables the File menu while
' the panel is in front; the close handler re-enables the menu.
Partial Public Class frmPBP
    Inherits System.Windows.Forms.Form

    Private Sub tbBtnResultNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnResultNumbers.Click
        Dim aResult As String = ""
        Dim ii As Int16
        Dim sFile As String = ""

        ' Because ii starts at 0, a failure on the eleventh try leaves ii at 11, which ends the
        ' loop.
        Do
            ii += 1                                          'so it does not loop forever if it cannot start the file
            Try
                Me.ProgressBar1.Value = Me.ProgressBar1.Maximum
                WebBrowser1.Navigate(System.Windows.Forms.Application.StartupPath & "\ResultNumbers.pdf")
                pnlWeb.Left = 0
                pnlWeb.Top = ToolStrip1.Top
                pnlWeb.Width = TableLayoutPanel1.Width
                pnlWeb.Height = TableLayoutPanel1.Height
                pnlWeb.BringToFront()
                FileToolStripMenuItem.Enabled = False
                ii = -1                                      'flag that it is done
            Catch ex As Exception
                ' Earlier failures are retried silently; the message appears only once all eleven
                ' tries have failed.
                If ii > 10 Then
                    tbLblInfo.Text = "Unable to display Result Numbers"
                End If
            End Try
        Loop Until ii = -1 Or ii > 10
        ' This runs whether or not the display succeeded.
        Me.Cursor = Cursors.Default
        Me.ProgressBar1.Value = 0
    End Sub


    Private Sub tbBtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBtnClose.Click
        FileToolStripMenuItem.Enabled = True
        ' The panel is only sent behind other controls, not closed.
        pnlWeb.SendToBack()
    End Sub


End Class
