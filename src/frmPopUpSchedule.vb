Imports System.Xml
Public Class frmPopUpSchedule

    ''' <summary>
    ''' Sizes the form to one and a half times the calendar (a 200-pixel-wide calendar gives a
    ''' 300-pixel form) and puts the OK button 10 pixels below it, then selects the schedule's
    ''' starting date.
    ''' </summary>
    Private Sub frmPopUpSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = Me.Calendar1.Width * 1.5
        Me.Height = Me.Calendar1.Height * 1.5
        Me.btnOK.Top = Me.Calendar1.Top + Me.Calendar1.Height + 10
        Me.btnOK.Left = 10
        FindCalendar()
    End Sub
    Public Property Note As String
        Get
            ' Returns the current schedule index as text; the setter ignores what is assigned.
            Return CStr(SchedCurrentRecord)
        End Get
        Set(value As String)

        End Set
    End Property
    Public Property showScheduleCurrentRecord As Short

    ''' <summary>
    ''' Sets StartDate and SchedCurrentRecord from the schedule XML and selects that single date on
    ''' the calendar.
    ''' </summary>
    Private Sub FindCalendar()
        Dim x As XmlElement
        Dim i As Short
        Dim j As Integer

        ' With no current record, it scans days 1 to 365 and stops at the first day that has any
        ' GAME among positions 1 to 50.
        If SchedCurrentRecord = 0 Then
            For i = 1 To 365
                Me.Cursor = Cursors.WaitCursor
                For j = 1 To 50
                    Try
                        ' XPath positions are 1-based, so both loops start at 1.
                        x = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]/GAME[" & j & "]")
                        If Not x Is Nothing Then
                            StartDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]").Attributes("THISDATE").InnerText.Trim)
                            SchedCurrentRecord = i
                            Exit For
                        End If
                    Catch ex As Exception
                        ' An exception ends only the game scan for this day, and the outer loop
                        ' moves on to the next day.
                        Exit For
                    End Try
                Next
                If SchedCurrentRecord <> 0 Then
                    Exit For
                End If
            Next
            Me.Cursor = Cursors.Default
        Else
            ' With a current record, only that day's date is read, and only if it has a game.
            For j = 1 To 50
                Try
                    x = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]/GAME[" & j & "]")
                    If Not x Is Nothing Then
                        StartDate = CDate(xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & SchedCurrentRecord & "]").Attributes("THISDATE").InnerText.Trim)
                        Exit For
                    End If
                Catch ex As Exception
                    Exit For
                End Try
            Next
        End If
        ' If no day with a game was found, it falls back to record 1 and leaves StartDate
        ' unchanged.
        If SchedCurrentRecord = 0 Then
            SchedCurrentRecord = 1
        End If
        Me.Calendar1.SelectionStart = StartDate
        Me.Calendar1.SelectionEnd = StartDate
    End Sub

    ''' <summary>
    ''' Maps the clicked date back to its TODAY position, stopping at the first missing day; if
    ''' nothing matches, SchedCurrentRecord keeps its old value.
    ''' </summary>
    Private Sub Calendar1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles Calendar1.DateSelected
        Dim i As Short
        Dim xDate As String
        Dim NotFound As Boolean = False
        StartDate = Me.Calendar1.SelectionRange.Start
        For i = 1 To 365
            Dim dayNode As XmlNode = xmlBB.SelectSingleNode("/LEAGUEDATA/" & SchedString & "/TODAY[" & i & "]")
            If dayNode Is Nothing Then Exit For
            xDate = dayNode.Attributes("THISDATE").InnerText.Trim
            If CDate(xDate) = StartDate Then
                SchedCurrentRecord = i
                Exit For
            End If
        Next
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' When the form is shown with ShowDialog, setting DialogResult closes it.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
