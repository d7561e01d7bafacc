Partial Public Class frmStats
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the league's game stat files (*.XGS) and compiled stat files (*.XGC) in the Games
    ''' folder. Games in progress (*.XGM) are kept. The count goes to tbTxtInfo.
    ''' </summary>
    Private Sub DeleteAllFiles()
        Dim n As Integer = 0
        Dim folder As String = FilePath & LeagueName & "\Games\"

        If IO.Directory.Exists(folder) Then
            For Each f As String In IO.Directory.GetFiles(folder)
                If f.ToUpper.EndsWith(".XGS") Or f.ToUpper.EndsWith(".XGC") Then
                    IO.File.Delete(f)
                    n += 1
                End If
            Next
        End If
        tbTxtInfo.Text = n.ToString & " files deleted"
    End Sub
End Class
