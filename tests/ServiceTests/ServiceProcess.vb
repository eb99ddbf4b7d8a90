''' <summary>
''' Runs the service as its users do, with mono-service, under Debian's faketime, and reaches the
''' database that the service's SQL Server stand-in hands its calls to.
''' </summary>
Public Module ServiceProcess

    Private ReadOnly Root As String = FindRoot()
    Private ReadOnly DatabaseUp As New Lazy(Of Boolean)(Function() Shell("bash", Path.Combine(Root, "002_AlveLin", "database.sh")) IsNot Nothing)

    Private Function FindRoot() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(Folder, "ValtaLor.slnx"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd("/"c))
        End While
        Return Folder
    End Function

    Private Function Shell(ByVal Program As String, ByVal Arguments As String) As String
        Dim Start As New ProcessStartInfo(Program, Arguments)
        Start.UseShellExecute = False
        Start.RedirectStandardOutput = True
        Start.EnvironmentVariables("PGPASSWORD") = "valtalor"
        Dim Run As Process = Process.Start(Start)
        Dim Output As String = Run.StandardOutput.ReadToEnd()
        Run.WaitForExit()
        Assert.True(Run.ExitCode = 0, Program & " " & Arguments & " failed")
        Return Output
    End Function

    ''' <summary>
    ''' Runs SQL on the site database after making sure it and the stand-in are up; returns the
    ''' rows as psql prints them unaligned ("|" between columns, a line a row).
    ''' </summary>
    Public Function Sql(ByVal Text As String) As String
        Assert.True(DatabaseUp.Value)
        Return Shell("psql", "-q -At -h 127.0.0.1 -U valtalor -d valtalor -c """ & Text & """").Trim()
    End Function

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
