' STAND-IN for the COM component Scripting.FileSystemObject (Windows Script Runtime).
' The program calls CreateObject("Scripting.FileSystemObject") to peek at the first line of a
' CSV file (stuff.20.vb OpenCSVUniversal, frmSchedule.3.vb, frmDataImporter.4.vb and .13.vb).
' There is no COM here: Mono's CreateObject looks for a class carrying this ProgId in the calling
' assembly's folder, so this class is compiled into the program. It has only the members the
' code calls (OpenTextFile -> ReadLine, Close) and reads the file for real.
<System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
Public Class FileSystemObject

    ''' <summary>Opens a text file for reading (the code always passes IOMode 1, ForReading).</summary>
    Public Function OpenTextFile(ByVal FileName As String, Optional ByVal IOMode As Integer = 1) As TextStream
        Return New TextStream(FileName)
    End Function

End Class

''' <summary>The TextStream that FileSystemObject.OpenTextFile returns.</summary>
Public Class TextStream

    Private ReadOnly reader As System.IO.StreamReader

    Friend Sub New(ByVal FileName As String)
        reader = New System.IO.StreamReader(FileName)
    End Sub

    Public Function ReadLine() As String
        Return reader.ReadLine()
    End Function

    Public Sub Close()
        reader.Close()
    End Sub

End Class
