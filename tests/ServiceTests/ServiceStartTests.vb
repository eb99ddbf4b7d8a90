''' <summary>
''' The service itself, started and stopped in this process on settings in a temporary
''' folder.
''' </summary>
<Collection("Service")>
Public Class ServiceStartTests

    ''' <summary>
    ''' ValtaLorServices07 as its host calls it: OnStart and OnStop.
    ''' </summary>
    Private Class HostedService
        Inherits AlveLin.ValtaLorServices07
        Public Sub Start()
            OnStart(Nothing)
        End Sub
        Public Sub Halt()
            OnStop()
        End Sub
    End Class

    Private Function Run(ByVal Folder As String) As String
        Dim Before As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Folder
        Try
            Dim Service As New HostedService
            Service.Start()
            Service.Halt()
        Finally
            Environment.CurrentDirectory = Before
        End Try
        Return File.ReadAllText(Path.Combine(Folder, "Log.txt"))
    End Function

    <Fact>
    Public Sub StartReadsTheSettingsChainAndStopLogs()
        Dim Folder As String = ServiceFolder.Create(IndexMake:=False)
        Dim Log As String = Run(Folder)
        Assert.Contains("蓝海科技系统服务平台启动!", Log)
        Assert.Contains("蓝海科技系统服务平台停止!", Log)
        Assert.True(Log.IndexOf("启动") < Log.IndexOf("停止"))
        ' Nothing else was logged: the four files were read without an error.
        Assert.Equal(2, Log.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Length)
    End Sub

    <Fact>
    Public Sub MissingSettingsFileIsLogged()
        Dim Folder As String = ServiceFolder.Create(IndexMake:=False)
        File.Delete(Path.Combine(Folder, "Config", "BookInfo.Config"))
        Dim Log As String = Run(Folder)
        Assert.Contains("BookInfo.Config", Log)
        Assert.Contains("蓝海科技系统服务平台启动!", Log)
    End Sub

End Class
