' Runs as a Windows service that does scheduled upkeep on a site database and its home page.
' OnStart loads four XML settings objects in a chain, with each file's path built from the one
' before, and then turns on three System.Timers timers whose Elapsed handlers run on pool threads.
' Two one-second timers poll the clock and call stored procedures once inside a two-minute window,
' using RunClear and RunTicket as latches. The third timer fetches the home page over HTTP and
' saves it as a static file. All handlers share the settings objects and log through WriteLog,
' which guards the file with LogLock.
Imports System
Imports System.IO
Imports System.ServiceProcess
Imports System.Data
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Text
Imports System.Net
Imports System.Configuration.Install
Imports System.ComponentModel
Imports System.Timers

Public Class ValtaLorServices07
    Inherits System.ServiceProcess.ServiceBase

    Friend WithEvents ClearHitsTime As System.Timers.Timer
    Friend WithEvents TicketsTime As System.Timers.Timer
    Friend WithEvents IndexTimer As System.Timers.Timer
    Dim Info As New Config
    Dim InfoBook As New BookInfo
    Dim InfoSys As New SysInfo
    Dim M As New ZalvoNix
    ''' <summary>
    ''' Connection-string templates: SqlConns takes host and database for Windows authentication,
    ''' and SqlConn takes host, user, password and database; RunSql and RunSqlPam fill them with
    ''' String.Format.
    ''' </summary>
    Dim SqlConns As String = "Persist Security Info=False;Integrated Security=SSPI;server={0};Database={1}"
    Dim SqlConn As String = "Server={0};User id={1};Pwd={2};Database={3}"
    ''' <summary>
    ''' One-shot latches: OnStart sets both True, a handler clears its latch when it fires, and sets
    ''' it again once the clock is outside the window.
    ''' </summary>
    Dim RunClear As Boolean = False
    Dim RunTicket As Boolean = False
    Dim RunMake As Date
    ''' <summary>
    ''' Timer handlers run on separate threads and can log at the same time, so WriteLog serializes
    ''' on this object.
    ''' </summary>
    Dim LogLock As New Object
#Region " 组件设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是组件设计器所必需的。
        InitializeComponent()
    End Sub

    '重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' 主程序的入口点
    <MTAThread()> _
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        '单个进程中可以运行多个 NT 服务。要为该进程添加
        '更多的服务，请修改以下行以创建第二个服务对象。
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New ValtaLorServices07()}

        ' Run blocks and hands control to the service control manager until the service stops.
        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' 注意: Windows 服务程序需要下列过程，对于该过程，您可以使用 Windows 服务
    ' 程序设计器修改它。
    ' 不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ClearHitsTime = New System.Timers.Timer
        Me.TicketsTime = New System.Timers.Timer
        Me.IndexTimer = New System.Timers.Timer
        CType(Me.ClearHitsTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TicketsTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IndexTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ClearHitsTime
        '
        Me.ClearHitsTime.Interval = 1000
        '
        'TicketsTime
        '
        Me.TicketsTime.Interval = 1000
        '
        'IndexTimer
        '
        Me.IndexTimer.Interval = 1200000
        '
        'ValtaLorServices07
        '
        Me.AutoLog = False
        Me.ServiceName = "ValtaLorServices07"
        CType(Me.ClearHitsTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TicketsTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IndexTimer, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

    Protected Overrides Sub OnStart(ByVal args() As String)
        ' The order matters: ZalvoNix.xml, a relative path, supplies SoftPath for Config.xml, and
        ' Config's RootUrl locates the other two files. RootUrl is joined without a separator, so
        ' it must end with one. A missing file gives a default object rather than a failed start.
        M = Deserialize(GetType(ZalvoNix), "ZalvoNix.xml")
        Info = Deserialize(GetType(Config), M.SoftPath & "\Config.xml")
        InfoBook = Deserialize(GetType(BookInfo), Info.RootUrl & "Config\BookInfo.Config")
        InfoSys = Deserialize(GetType(SysInfo), Info.RootUrl & "Config\SysInfo.Config")
        Me.ClearHitsTime.Enabled = True
        Me.TicketsTime.Enabled = Info.VipTicket
        If InfoSys.IndexMake = True Then
            Me.IndexTimer.Enabled = True
            ' This replaces the designer's 20-minute interval; for example, IndexMakeTime 30 gives
            ' 30 * 60 * 1000 = 1,800,000 ms. The first build comes one interval after start.
            Me.IndexTimer.Interval = InfoSys.IndexMakeTime * 60 * 1000
            RunMake = Now()
        End If
        RunClear = True
        RunTicket = True
        WriteLog("***************蓝海科技系统服务平台启动!********************")
    End Sub

    Protected Overrides Sub OnStop()
        Me.ClearHitsTime.Enabled = False
        Me.TicketsTime.Enabled = False
        Me.IndexTimer.Enabled = False
        RunClear = False
        RunTicket = False
        WriteLog("#############注意:蓝海科技系统服务平台停止!##############")
    End Sub

    Private Sub WriteLog(ByVal Str As String)
        SyncLock LogLock
            ' OpenOrCreate does not truncate, and the seek to the end makes each call append. The
            ' file is opened per call, so it is not held between entries.
            Dim fs As New FileStream(Info.SoftPath & "\Log.txt", FileMode.OpenOrCreate, FileAccess.Write)
            Dim sw As New StreamWriter(fs)
            sw.BaseStream.Seek(0, SeekOrigin.End)
            sw.WriteLine(System.DateTime.Now.ToString() & ":" & Str)
            sw.Flush()
            sw.Close()
            fs.Close()
        End SyncLock
    End Sub

    Private Sub IndexTimer_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles IndexTimer.Elapsed
        ' The timer is off during the fetch so a slow request cannot overlap the next tick.
        ' Turning it back on at the end restarts the interval, so each period counts from the end
        ' of a run.
        IndexTimer.Enabled = False
        WriteLog("-------------生成首页静态文件开始-------------")
        Dim Url As String
        ' This gives exactly one slash: a HomeUrl of "site" or "site/" both become
        ' "site/index.aspx".
        If InfoSys.HomeUrl.EndsWith("/") Then
            Url = InfoSys.HomeUrl & "index.aspx"
        Else
            Url = InfoSys.HomeUrl & "/index.aspx"
        End If
        Dim request As WebRequest
        Dim response As WebResponse = Nothing
        Try
            request = WebRequest.Create(Url)
            response = request.GetResponse()
            Dim ResponseStream As Stream = response.GetResponseStream()
            ' The page is decoded as GB2312 and WriteFile writes it back in the same encoding, so
            ' the text round-trips.
            Dim Reader As StreamReader = New StreamReader(ResponseStream, Encoding.GetEncoding("GB2312"))
            Dim Html As String = Reader.ReadToEnd()
            ResponseStream.Close()
            Reader.Close()
            WriteFile(Info.RootUrl & InfoSys.IndexName, Html)
            Html = Nothing
        Catch ex As Exception
            WriteLog("生成首页静态错误:" & ex.Message)
        Finally
            If Not response Is Nothing Then response.Close()
        End Try
        WriteLog("-------------生成首页静态文件结束-------------")
        IndexTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs every second; only in minutes 0 and 1 of the ClearHitsTime hour. RunClear latches so
    ''' the job runs once per window and re-arms once the clock leaves it. The report is saved
    ''' before the clear so it still sees the month's hits; if saving it fails, nothing is cleared.
    ''' </summary>
    Private Sub ClearHitsTime_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles ClearHitsTime.Elapsed
        If Now.Hour = Info.ClearHitsTime And Now.Minute <= 1 Then
            If RunClear = True Then
                ' The latch is cleared before the SQL work, which may run long, so one-second
                ' ticks arriving meanwhile on other threads see False and skip.
                RunClear = False
                Dim Saved As Boolean = True
                If Info.SaveReport = True Then
                    WriteLog("--------书籍统计数据报表保存开始--------")
                    Saved = RunSql("Ws_Web_BookList_ReportSum", "书籍月点击\推荐报表数据保存完毕!")
                    WriteLog("--------书籍统计数据报表保存结束--------")
                    WriteLog(vbLf)
                End If
                If Saved Then
                    WriteLog("-------------清理点击开始-------------")
                    RunSql("Ws_Web_BookList_ClearHitsAndRecom", "点击\推荐数据清理完毕!")
                    WriteLog("-------------清理点击结束-------------")
                End If
            End If
        Else
            RunClear = True
        End If
    End Sub

    Private Sub TicketsTime_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles TicketsTime.Elapsed
        ' Other days never touch RunTicket, so the latch is set again only on day 1 outside the
        ' window, or when the service starts.
        If Now.Day.Equals(1) Then
            If Now.Hour = Info.VipTicketTime And Now.Minute <= 1 Then
                If RunTicket = True Then
                    RunTicket = False
                    WriteLog("-------------月票刷新开始-------------")
                    RunSql("Ws_Web_UserTicket_Clear", "月票清空完毕!")
                    RunSqlPam("Ws_Web_UserTicket_Update", "基本月票数量添加成功!", InfoBook.VipTicketMin)
                    Dim i As Integer
                    ' Each pass sends the threshold i * VipTicketGain; with a gain of 50 that is
                    ' 50, 100, 150 and so on. The loop ends at the first call that reports zero
                    ' rows, or after 2000 calls. RunSqlPam returns 0 on error, so a failed call
                    ' also ends it.
                    For i = 1 To 2000
                        Dim Rows As Long = RunSqlPam("Ws_Web_UserTicket_Update", "消费:" & (i * InfoBook.VipTicketGain).ToString & "奖励月票数量添加成功!", i * InfoBook.VipTicketGain)
                        If Rows = 0 Then
                            Exit For
                        End If
                    Next
                    WriteLog("-------------月票刷新结束-------------")
                End If
            Else
                RunTicket = True
            End If
        End If
    End Sub
    Public Shared Sub WriteFile(ByVal FilePath As String, ByVal Content As String) '生成html
        ' FileMode.Create truncates an existing file, so the old page is replaced whole.
        Dim FileObj As New FileStream(FilePath, FileMode.Create, FileAccess.ReadWrite)
        Dim FileBin As New BinaryWriter(FileObj, Encoding.GetEncoding("GB2312"))
        ' BinaryWriter encodes the chars as GB2312 and, unlike Write(String), adds no length
        ' prefix, so the file holds plain text.
        FileBin.Write(CType(Content, Char()), 0, Content.Length)
        FileBin.Close()
        FileObj.Close()
    End Sub

    ''' <summary>
    ''' On failure the error is logged and the function returns a new object of the type, with its
    ''' defaults.
    ''' </summary>
    Public Function Deserialize(ByVal Types As Type, ByVal Path As String) As Object
        Dim xmlFs As FileStream = Nothing
        Try
            Dim Loaded As Object
            ' FileShare.ReadWrite lets the file open while another process holds it for writing.
            xmlFs = New FileStream(Path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim xms As XmlSerializer = New XmlSerializer(Types)
            Loaded = xms.Deserialize(xmlFs)
            xmlFs.Flush()
            xmlFs.Close()
            Return Loaded
        Catch e As Exception
            WriteLog(e.Message)
            Return Activator.CreateInstance(Types)
        Finally
            If Not xmlFs Is Nothing Then xmlFs.Close()
        End Try
    End Function

    ''' <summary>
    ''' SqlClass True uses Windows authentication; otherwise the configured user name and password
    ''' are used. Errors are logged, not thrown; returns whether the call succeeded.
    ''' </summary>
    Private Function RunSql(ByVal Procedure As String, ByVal Message As String) As Boolean
        If Info.SqlClass = True Then
            SqlConn = (String.Format(SqlConns, Info.SqlHost, Info.SqlDataBase))
        Else
            SqlConn = (String.Format(SqlConn, Info.SqlHost, Info.SqlName, Info.SqlPass, Info.SqlDataBase))
        End If
        Dim sqlcmd = New SqlClient.SqlCommand(Procedure, New SqlClient.SqlConnection(SqlConn))
        sqlcmd.CommandType = CommandType.StoredProcedure
        ' The timeout is in seconds, so long procedures are not cut off at the 30-second default.
        sqlcmd.CommandTimeout = 9999
        Try
            sqlcmd.Connection.Open()
            sqlcmd.ExecuteNonQuery()
            WriteLog(Message)
            ' The function's return value stays False unless this line runs, so any exception
            ' returns False, which ClearHitsTime_Elapsed uses to skip the clear.
            RunSql = True
        Catch ex As Exception
            WriteLog(ex.Message)
        Finally
            sqlcmd.Connection.Close()
        End Try
        sqlcmd.Dispose()
    End Function

    Private Function RunSqlPam(ByVal Procedure As String, ByVal Message As String, ByVal upmoney As Integer) As Long
        ' Rows stays 0 on failure, so callers cannot tell an error from a call that changed no
        ' rows.
        Dim Rows As Long = 0
        If Info.SqlClass = True Then
            SqlConn = (String.Format(SqlConns, Info.SqlHost, Info.SqlDataBase))
        Else
            SqlConn = (String.Format(SqlConn, Info.SqlHost, Info.SqlName, Info.SqlPass, Info.SqlDataBase))
        End If
        Dim sqlcmd = New SqlClient.SqlCommand(Procedure, New SqlClient.SqlConnection(SqlConn))
        sqlcmd.CommandType = CommandType.StoredProcedure
        sqlcmd.CommandTimeout = 9999
        ' The amount goes to the procedure as the int parameter @upmoney.
        sqlcmd.Parameters.Add(New SqlClient.SqlParameter("@upmoney", SqlDbType.Int)).Value = upmoney
        Try
            sqlcmd.Connection.Open()
            ' ExecuteNonQuery returns the count of affected rows, which TicketsTime_Elapsed uses
            ' to decide when to stop.
            Rows = sqlcmd.ExecuteNonQuery()
            WriteLog(Message)
        Catch ex As Exception
            WriteLog(ex.Message)
        Finally
            sqlcmd.Connection.Close()
        End Try
        sqlcmd.Dispose()
        Return Rows
    End Function
End Class
