Imports System.Diagnostics

' The program's start: BrileNex.exe started as a user starts it, with a new home folder.
Public Class StartTests

    <Fact>
    Public Sub StartWritesNewDemoUserFile()
        ' A fresh home folder gives the program no earlier user file, so it writes a new demo one.
        Dim home As String = Path.Combine(Path.GetTempPath(), "brilenex-start-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(home)
        Dim exe As String = GetType(Form1).Assembly.Location
        ' The executable is started through mono, with its path in quotes.
        Dim psi As New ProcessStartInfo("mono", """" & exe & """")
        psi.UseShellExecute = False
        psi.WorkingDirectory = Path.GetDirectoryName(exe)
        ' HOME and XDG_CONFIG_HOME both point into the temp folder, so the user file is written
        ' there.
        psi.EnvironmentVariables("HOME") = home
        psi.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(home, ".config")
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim p As Process = Process.Start(psi)
        Dim x As New XmlDocument
        Dim idCode As String = ""
        Try
            Dim limit As Date = Now.AddSeconds(60)
            ' The loop polls every 500 ms for up to 60 seconds. It stops once IDCode reads DEMO10,
            ' or as soon as the process exits.
            Do While idCode <> "DEMO10" AndAlso Now < limit AndAlso Not p.HasExited
                Threading.Thread.Sleep(500)
                ' The whole tree under home is searched.
                Dim userFile As String = Directory.GetFiles(home, "UserFile.xml", SearchOption.AllDirectories).FirstOrDefault()
                ' The file may not exist yet or may be half written. A failed load is ignored and
                ' tried again on the next pass.
                Try
                    x.Load(userFile)
                    idCode = x.SelectSingleNode("/USER/REGISTRATION/IDCode").InnerText.Trim
                Catch ex As Exception
                End Try
            Loop
            ' One more second is allowed so that an exit just after the file was written is still
            ' caught.
            Threading.Thread.Sleep(1000)
            Assert.False(p.HasExited, "the program ended during its start")
        Finally
            ' The process is killed whether or not the assertions passed.
            If Not p.HasExited Then p.Kill()
        End Try
        Assert.Equal("DEMO10", idCode)
        ' A new user file holds five Recent entries.
        Assert.Equal(5, x.SelectNodes("/USER/SETTINGS/Recent").Count)
    End Sub
End Class
