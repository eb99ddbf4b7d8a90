''' <summary>
''' The service's timed jobs, run by mono-service with its clock set into each job's
''' window, against a page on 127.0.0.1 and the database behind the SQL Server stand-in.
''' </summary>
<Collection("Service")>
Public Class ServiceJobTests

    ''' <summary>
    ''' The service logs this line as it stops. Finding it in a job test's log shows the service
    ''' still went through its own stop after the job.
    ''' </summary>
    Private Const Stopped As String = "蓝海科技系统服务平台停止!"

    <Fact>
    Public Sub HomePageIsSavedInGB2312()
        Dim Page As New Net.HttpListener
        ' Binding to port 0 lets the system pick a free port. The listener is stopped at once so
        ' that HttpListener can take the same port.
        Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
        Listener.Stop()
        Page.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Page.Start()
        Dim Html As Byte() = Text.Encoding.GetEncoding("GB2312").GetBytes("<html>小说首页</html>")
        ' Answers a single request with the GB2312 bytes; any later request gets no answer.
        Dim Served As New Threading.Thread(Sub()
                                                 Dim Context As Net.HttpListenerContext = Page.GetContext()
                                                 Context.Response.OutputStream.Write(Html, 0, Html.Length)
                                                 Context.Response.Close()
                                             End Sub)
        Served.Start()
        ' IndexMakeTime is one minute; faketime runs the service's clock 30 times as fast.
        Dim Folder As String = ServiceFolder.Create(HomeUrl:="http://127.0.0.1:" & Port, IndexMakeTime:=1)
        Dim Log As String = ServiceProcess.Run(Folder, "+0 x30", "生成首页静态文件结束")
        Page.Stop()
        ' The saved file must equal the served bytes exactly, so the service has to keep the
        ' page's GB2312 encoding rather than re-encode it.
        Assert.Equal(Html, File.ReadAllBytes(Path.Combine(Folder, "index.html")))
        Assert.DoesNotContain("生成首页静态错误", Log)

        ' Port 1 stands for a home page that can't be fetched: the job must log its error and
        ' write no index.html.
        Folder = ServiceFolder.Create(HomeUrl:="http://127.0.0.1:1", IndexMakeTime:=1)
        Log = ServiceProcess.Run(Folder, "+0 x30", "生成首页静态文件结束")
        Assert.Contains("生成首页静态错误:", Log)
        Assert.False(File.Exists(Path.Combine(Folder, "index.html")))
    End Sub

    ''' <summary>
    ''' Resets the books to two rows. Book 1's month and week timestamps lie 40 and 8 days back,
    ''' while book 2's are now(). Only book 1's longer periods have therefore turned over. Each
    ''' scenario calls this first because every run changes the counts.
    ''' </summary>
    Private Sub Books()
        Database.Sql("TRUNCATE ws_booklist, ws_booklist_report; " & _
            "INSERT INTO ws_booklist (id, booktitle, bookmhits, bookzhits, bookdhits, bookmrecom, bookzrecom, bookdrecom, " & _
            "monthhitstime, weekdayhitstime, monthrecomtime, weekrecomtime) VALUES " & _
            "(1, 'old', 10, 7, 5, 4, 3, 2, now() - interval '40 days', now() - interval '8 days', now() - interval '40 days', now() - interval '8 days'), " & _
            "(2, 'new', 3, 2, 1, 6, 5, 4, now(), now(), now(), now())")
    End Sub

    <Fact>
    Public Sub DailyHitsAreReportedThenCleared()
        Books()
        ' The faked clock starts at 03:00:50, inside hour 3 as set by ClearHitsTime. Run returns
        ' once the clearing's end line is logged.
        Dim Log As String = ServiceProcess.Run(ServiceFolder.Create(IndexMake:=False, ClearHitsTime:=3), "@2026-12-02 03:00:50", "清理点击结束")
        Assert.Contains("书籍月点击\推荐报表数据保存完毕!", Log)
        Assert.Contains("点击\推荐数据清理完毕!", Log)
        ' The report must be saved before clearing starts, or it would hold the zeroed counts.
        Assert.True(Log.IndexOf("报表数据保存完毕") < Log.IndexOf("清理点击开始"))
        Assert.Contains(Stopped, Log)
        ' Report rows keep the month counts from before clearing: book 1 has 10 hits and 4
        ' recommendations, book 2 has 3 and 6.
        Assert.Equal("1|10|4" & vbLf & "2|3|6", Database.Sql("SELECT bookid, bookmhits, bookmrecom FROM ws_booklist_report ORDER BY bookid"))
        ' Day counts every day; week and month counts only where their period has turned over.
        Assert.Equal("1|0|0|0|0|0|0" & vbLf & "2|3|2|0|6|5|0", Database.Sql( _
            "SELECT id, bookmhits, bookzhits, bookdhits, bookmrecom, bookzrecom, bookdrecom FROM ws_booklist ORDER BY id"))

        Books()
        ' With SaveReport false, nothing about the report is logged and the table stays empty from
        ' the truncate in Books, yet the counts are still cleared.
        Log = ServiceProcess.Run(ServiceFolder.Create(IndexMake:=False, ClearHitsTime:=3, SaveReport:=False), "@2026-12-02 03:00:50", "清理点击结束")
        Assert.DoesNotContain("报表", Log)
        Assert.Contains("点击\推荐数据清理完毕!", Log)
        Assert.Equal("0", Database.Sql("SELECT count(*) FROM ws_booklist_report"))

        ' A report that can't be saved leaves every count as it was.
        Books()
        ' Renaming the report table makes the save fail. The Finally block renames it back even if
        ' Run throws, so later tests find the table.
        Database.Sql("ALTER TABLE ws_booklist_report RENAME TO ws_booklist_report_away")
        Try
            Log = ServiceProcess.Run(ServiceFolder.Create(IndexMake:=False, ClearHitsTime:=3), "@2026-12-02 03:00:50", "报表保存结束")
        Finally
            Database.Sql("ALTER TABLE ws_booklist_report_away RENAME TO ws_booklist_report")
        End Try
        Assert.DoesNotContain("保存完毕", Log)
        Assert.DoesNotContain("清理", Log)
        ' Book 1 still has 10, 7 and 5, so no clearing ran after the failed save.
        Assert.Equal("1|10|7|5", Database.Sql("SELECT id, bookmhits, bookzhits, bookdhits FROM ws_booklist WHERE id = 1"))
    End Sub

    <Fact>
    Public Sub DailyHitsOutsideTheirHourDoNothing()
        Books()
        ' The test expects 03:02:00 to fall outside the job's window, so Run waits only for the
        ' startup line.
        Dim Log As String = ServiceProcess.Run(ServiceFolder.Create(IndexMake:=False, ClearHitsTime:=3), "@2026-12-02 03:02:00", "启动")
        Threading.Thread.Sleep(3000)
        Assert.DoesNotContain("清理", Log)
        ' Book 1's day count is still the 5 set by Books.
        Assert.Equal("5", Database.Sql("SELECT bookdhits FROM ws_booklist WHERE id = 1"))
    End Sub

    <Fact>
    Public Sub MonthlyTicketsGoByLastMonthsBuysTierByTier()
        ' Buys are dated relative to the start of the database's current month. Users 1 to 4
        ' bought last month, user 1 twice (300 + 200 = 500). User 5's only buy is 40 days before
        ' that month began. Users 1 and 4 start with tickets so the test can show those tickets
        ' are cleared.
        Database.Sql("TRUNCATE ws_userticket, ws_userbookbuy; " & _
            "INSERT INTO ws_userticket (uid, ticketnum) VALUES (1, 7), (4, 2); " & _
            "INSERT INTO ws_userbookbuy (userid, booktextbuymoney, booktextbuytime) VALUES " & _
            "(1, 300, date_trunc('month', now()) - interval '3 days'), (1, 200, date_trunc('month', now()) - interval '20 days'), " & _
            "(2, 1500, date_trunc('month', now()) - interval '3 days'), (3, 2500, date_trunc('month', now()) - interval '3 days'), " & _
            "(4, 100, date_trunc('month', now()) - interval '3 days'), (5, 5000, date_trunc('month', now()) - interval '40 days')")
        ' VipTicketTime 5, with the faked clock shortly after 05:00 on a month's first day, puts
        ' the refresh inside its window.
        Dim Log As String = ServiceProcess.Run(ServiceFolder.Create(IndexMake:=False, VipTicket:=True, VipTicketTime:=5), _
            "@2026-12-01 05:00:50", "月票刷新结束")
        ' User 1 (500) ends with 1 ticket, user 2 (1500) with 2 and user 3 (2500) with 3. User 4
        ' (100) ends at 0 once the old tickets are cleared, and user 5 gets no row.
        Assert.Equal("1|1" & vbLf & "2|2" & vbLf & "3|3" & vbLf & "4|0", Database.Sql("SELECT uid, ticketnum FROM ws_userticket ORDER BY uid"))
        Assert.Contains("月票清空完毕!", Log)
        Assert.Contains("基本月票数量添加成功!", Log)
        Assert.Contains("消费:3000奖励月票数量添加成功!", Log)
        ' The tier of 3000 gave no ticket, so no tier follows it.
        Assert.DoesNotContain("消费:4000", Log)
    End Sub

    <Fact>
    Public Sub DatabaseDownIsLoggedAndTheServiceKeepsRunning()
        ' SqlHost takes the "host,port" form. Port 1 stands for a server where no database
        ' answers, so saving the report fails on connecting.
        Dim Log As String = ServiceProcess.Run(ServiceFolder.Create(IndexMake:=False, ClearHitsTime:=3, SqlHost:="127.0.0.1,1"), _
            "@2026-12-02 03:00:50", "报表保存结束")
        Assert.DoesNotContain("清理", Log)
        Assert.DoesNotContain("保存完毕", Log)
        ' The line after the report's start line is the connection's error.
        Dim Lines As String() = Log.Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Dim Failed As String = Lines(Array.FindIndex(Lines, Function(Line) Line.Contains("报表保存开始")) + 1)
        ' A line holding "---" or a completion word would mean something other than the error
        ' followed the start line.
        Assert.DoesNotContain("---", Failed)
        Assert.DoesNotContain("完毕", Failed)
        Assert.Contains(Stopped, Log)
    End Sub

End Class
