Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' A timer watches for the dialogs the program opens while a test runs. Each is answered by the
''' next entry of Answers (a text box or file name filled in, then the button pressed); a dialog
''' with no answer waiting is closed and counts as unexpected. So no test waits on one. Forms open
''' before the watch began, and those the test adds to Forms, are left alone.
''' </summary>
Friend Class DialogWatch
    Implements IDisposable

    Private ReadOnly Watch As New Timer With {.Interval = 200}
    Private ReadOnly Before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
    Private ReadOnly Seen As New Dictionary(Of Form, Integer)
    ''' <summary>Forms the test opened itself.</summary>
    Friend ReadOnly Forms As New List(Of Form)
    ''' <summary>Answers for the dialogs to come, in order: the button to press, and a text or file name.</summary>
    Friend ReadOnly Answers As New Queue(Of String())
    ''' <summary>Title and text of each dialog answered.</summary>
    Friend ReadOnly Shown As New List(Of String)
    ''' <summary>Title and text of each dialog closed with no answer waiting.</summary>
    Friend ReadOnly Unexpected As New List(Of String)

    Friend Sub New()
        AddHandler Watch.Tick, AddressOf WatchTick
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
    End Sub

    Private Sub WatchTick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Before.Contains(f) OrElse Forms.Contains(f) OrElse Not f.Visible Then Continue For
            If Not Seen.ContainsKey(f) Then Seen(f) = 0
            Seen(f) += 1
            If Seen(f) = 1 Then Continue For
            Dim labels As String = String.Join(" ", AllControls(f).OfType(Of Label)().Select(Function(l) l.Text)) & " " & String.Join(" ", f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f))))
            If Answers.Count = 0 Then
                Unexpected.Add(f.Text & ": " & labels)
                f.Close()
                Continue For
            End If
            Dim a As String() = Answers.Dequeue()
            Shown.Add(f.Text & ": " & labels)
            For Each c As Control In AllControls(f)
                If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown AndAlso a.Length > 1 Then c.Text = a(1)
                If TypeOf c Is TextBox AndAlso c.Visible AndAlso Not CType(c, TextBox).ReadOnly AndAlso Not CType(c, TextBox).Multiline AndAlso a.Length > 1 Then c.Text = a(1)
            Next
            Dim b As Button = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "").Trim.ToUpper = a(0).ToUpper)
            If b IsNot Nothing Then b.PerformClick() Else f.Close()
        Next
    End Sub

    ''' <summary>The control's children, their children and so on.</summary>
    Friend Shared Function AllControls(c As Control) As List(Of Control)
        Dim l As New List(Of Control)
        For Each k As Control In c.Controls
            l.Add(k)
            l.AddRange(AllControls(k))
        Next
        Return l
    End Function
End Class
