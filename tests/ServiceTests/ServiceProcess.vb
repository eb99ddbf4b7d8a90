''' <summary>
''' Runs the service as its users do, with mono-service, under Debian's faketime.
''' </summary>
Public Module ServiceProcess

    ''' <summary>
    ''' Starts AlveLin.exe with mono-service in Folder, its clock set by faketime, until Log.txt
    ''' holds Marker; then stops it as its host does and returns Log.txt.
    ''' </summary>
    Public Function Run(ByVal Folder As String, ByVal FakeTime As String, ByVal Marker As String) As String
        Dim Start As New ProcessStartInfo("faketime", "-f """ & FakeTime & """ mono-service --debug -d:" & Folder & _
            " -l:" & Folder & "/lock " & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AlveLin.exe"))
        Start.UseShellExecute = False
        Start.EnvironmentVariables("MONO_IOMAP") = "all"
        Dim Service As Process = Process.Start(Start)
        Dim LogFile As String = Path.Combine(Folder, "Log.txt")
        Dim Until As Date = Date.UtcNow.AddSeconds(60)
        While Date.UtcNow < Until AndAlso Not (File.Exists(LogFile) AndAlso File.ReadAllText(LogFile).Contains(Marker))
            Threading.Thread.Sleep(200)
        End While
        Process.Start("kill", "-TERM " & File.ReadAllText(Path.Combine(Folder, "lock")).Trim()).WaitForExit()
        Service.WaitForExit(20000)
        Return File.ReadAllText(LogFile)
    End Function

End Module
