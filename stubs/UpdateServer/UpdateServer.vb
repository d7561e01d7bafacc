' STAND-IN for the update-check web server.
' Form1.UpdateProgram loads http://www.updates.example/Baseball/Files/XMLProgramFixBB.XML and
' compares its VERSION with Application.ProductVersion. That host does not exist here, so the
' program is started with http_proxy=http://127.0.0.1:<port> and this small server answers as
' that proxy: any request whose path ends in /XMLProgramFixBB.XML (any case) gets
'   <PROGRAMDATA><VERSION>version</VERSION><CODEKEY>codekey</CODEKEY></PROGRAMDATA>
' and anything else gets 404. Stop it to try the "server down" path.
'
' Usage: mono UpdateServer.exe <version> [port, default 8765] [codekey, default 10]
'   version = 1.0.0 (the built program's ProductVersion) -> "Program up-to-date"
'   any other version                                    -> "new version available"

Module UpdateServer

    Sub Main(ByVal args() As String)
        Dim version As String = If(args.Length > 0, args(0), "1.0.0")
        Dim port As Integer = If(args.Length > 1, CInt(args(1)), 8765)
        Dim codeKey As String = If(args.Length > 2, args(2), "10")
        Dim listener As New TcpListener(IPAddress.Loopback, port)

        listener.Start()
        Console.WriteLine("Update server stand-in on http://127.0.0.1:" & port & "/ serving VERSION " & version & ", CODEKEY " & codeKey)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), version, codeKey)
                Catch ex As Exception
                    Console.WriteLine("request failed: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream, ByVal version As String, ByVal codeKey As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Dim header As String
        Dim target As String
        Dim path As String
        Dim status As String
        Dim body As String

        If requestLine Is Nothing Then Exit Sub
        ' Skip the headers up to the blank line; a GET has no body.
        Do
            header = reader.ReadLine()
        Loop Until header Is Nothing OrElse header = ""

        ' Through a proxy the target is absolute ("GET http://host/path HTTP/1.1"); asked
        ' directly it is only the path.
        target = requestLine.Split(" "c)(1)
        If target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then
            path = New Uri(target).AbsolutePath
        Else
            path = target
        End If

        If path.EndsWith("/XMLProgramFixBB.XML", StringComparison.OrdinalIgnoreCase) Then
            status = "200 OK"
            body = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf &
                   "<PROGRAMDATA><VERSION>" & version & "</VERSION><CODEKEY>" & codeKey & "</CODEKEY></PROGRAMDATA>" & vbCrLf
        Else
            status = "404 Not Found"
            body = "not found" & vbCrLf
        End If
        Console.WriteLine(requestLine & " -> " & status)

        Dim bodyBytes As Byte() = Encoding.UTF8.GetBytes(body)
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf &
                                                     "Content-Type: text/xml" & vbCrLf &
                                                     "Content-Length: " & bodyBytes.Length & vbCrLf &
                                                     "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(bodyBytes, 0, bodyBytes.Length)
        stream.Flush()
    End Sub

End Module
