Module RecentMak

	''' <summary>
	''' Declaration order and fixed widths set the record on disk: 500 + 2 + 4 + 596 = 1102 bytes,
	''' so reordering fields breaks existing files.
	''' </summary>
	Structure RecentFileInfo

        <VBFixedString(500)> Dim RecentFileName As String       'File name (not path)
        Dim RecentLeague As Short                                  'League in which the file is located
        <VBFixedString(4)> Dim RecentScoreboard As String       'Last 4 letters of scoreboard directory
        <VBFixedString(596)> Dim Extra As String

    End Structure

    Public RecentI As RecentFileInfo
    Public RecentRecordNumber As Integer
    Public RecentName As String
    Public RecentNum As Integer
    Public RecentFile As String
    Public RecentLen As Integer
    Public RecentLastRecord As Integer
End Module
