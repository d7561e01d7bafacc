''' <summary>
''' Relabels the buttons of the next message box: PatchMsgBox({"Normal", "Helper"}) before a
''' Yes/No MsgBox shows "Normal" and "Helper" on its two buttons, in order. The answer is still
''' Yes or No. A message box that is not a form of this program (the system's own) keeps its
''' labels.
''' </summary>
Public Class AltMsgBox
    Private Shared Captions() As String
    Private Shared WithEvents tmrPatch As Timer

    Public Shared Sub PatchMsgBox(ByVal newCaptions() As String)
        Captions = newCaptions
        If tmrPatch Is Nothing Then tmrPatch = New Timer With {.Interval = 10}
        tmrPatch.Start()
    End Sub

    ' The message box is modal, so it is looked for once it is open, from the UI thread.
    Private Shared Sub tmrPatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrPatch.Tick
        Dim i As Integer
        For Each f As Form In Application.OpenForms
            If f.Modal Then
                Dim buttons As New List(Of Button)
                For Each c As Control In f.Controls
                    If TypeOf c Is Button Then buttons.Add(c)
                Next
                If buttons.Count = Captions.Length Then
                    buttons.Sort(Function(a, b) a.Left.CompareTo(b.Left))
                    For i = 0 To buttons.Count - 1
                        buttons(i).Text = Captions(i)
                    Next
                    tmrPatch.Stop()
                    Exit Sub
                End If
            End If
        Next
    End Sub
End Class

Partial Public Class frmGame
    Inherits System.Windows.Forms.Form

    ' The list and row whose tooltip is shown, so the tip is set again only when the mouse moves
    ' to another row.
    Private TipList As ListBox
    Private TipIndex As Integer = -1

    ''' <summary>
    ''' The tooltip of a bench or bullpen list names the player under the mouse, with his stats.
    ''' Row n of a list is VBench, HBench, VBullpen or HBullpen (n + 1), as PopulateBench fills them.
    ''' </summary>
    Private Sub lstBenchV_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstBenchV.MouseMove, lstBenchH.MouseMove, lstBullpenV.MouseMove, lstBullpenH.MouseMove
        Dim lb As ListBox = sender
        Dim idx As Integer = lb.IndexFromPoint(e.Location)
        Dim p As Short = 0
        If lb Is TipList And idx = TipIndex Then Exit Sub
        TipList = lb
        TipIndex = idx
        If idx >= 0 Then
            If lb Is lstBenchV Then p = VBench(idx + 1)
            If lb Is lstBenchH Then p = HBench(idx + 1)
            If lb Is lstBullpenV Then p = VBullpen(idx + 1)
            If lb Is lstBullpenH Then p = HBullpen(idx + 1)
        End If
        If p = 0 Then
            ToolTip1.SetToolTip(lb, "")
        Else
            ToolTip1.SetToolTip(lb, ExtractName(p) & vbCrLf & " " & ExtractStats(p))
        End If
    End Sub

    ''' <summary>
    ''' The tooltip of the result list shows the row under the mouse. While ListBox1 holds the 2d6
    ''' totals beside it (row n is the total n + 2), the total is named as well.
    ''' </summary>
    Private Sub lstResultNumber_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstResultNumber.MouseMove
        Dim idx As Integer = lstResultNumber.IndexFromPoint(e.Location)
        If TipList Is lstResultNumber And idx = TipIndex Then Exit Sub
        TipList = lstResultNumber
        TipIndex = idx
        If idx < 0 Then
            ToolTip1.SetToolTip(lstResultNumber, "")
        ElseIf ListBox1.Items.Count = lstResultNumber.Items.Count Then
            ToolTip1.SetToolTip(lstResultNumber, "Dice " & (idx + 2).ToString & ": result " & lstResultNumber.Items(idx).ToString)
        Else
            ToolTip1.SetToolTip(lstResultNumber, lstResultNumber.Items(idx).ToString)
        End If
    End Sub

End Class
