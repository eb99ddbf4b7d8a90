''' <summary>
''' The repository's root, and the site database that the SQL Server stand-in hands its calls to;
''' compiled into both test projects.
''' </summary>
Public Module Database

    Public ReadOnly Root As String = FindRoot()
    Private ReadOnly DatabaseUp As New Lazy(Of Boolean)(Function() Shell("bash", Path.Combine(Root, "AlveLin", "database.sh")) IsNot Nothing)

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

End Module
