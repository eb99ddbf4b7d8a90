''' <summary>
''' The site as its users reach it: started once by ValtaLorUI/start.sh on its own port.
''' </summary>
Public NotInheritable Class Site
    Implements IDisposable

    ''' <summary>
    ''' This port is passed to start.sh as SITE_PORT and is also the client's base address.
    ''' </summary>
    Public Const Port As Integer = 18080
    Public ReadOnly Root As String
    ''' <summary>
    ''' Redirects are not followed, so tests see the redirect itself. Cookies are not stored, so
    ''' every request is sessionless and Set-Cookie headers stay readable.
    ''' </summary>
    Public ReadOnly Client As New HttpClient(New HttpClientHandler() With {.AllowAutoRedirect = False, .UseCookies = False})

    Public Sub New()
        Root = Path.Combine(Database.Root, "ValtaLorUI", "src")
        ' Starts the site. The matching "stop" runs in Dispose.
        Script("")
        Client.BaseAddress = New Uri("http://127.0.0.1:" & Port & "/")
        Client.Timeout = TimeSpan.FromMinutes(5)
    End Sub

    Private Sub Script(ByVal Argument As String)
        ' start.sh lies one level above the src folder that Root names.
        Dim Start As New Diagnostics.ProcessStartInfo("bash", Path.Combine(Root, "..", "start.sh") & " " & Argument)
        Start.UseShellExecute = False
        Start.EnvironmentVariables("SITE_PORT") = Port.ToString()
        Dim Run As Diagnostics.Process = Diagnostics.Process.Start(Start)
        Run.WaitForExit()
        Assert.Equal(0, Run.ExitCode)
    End Sub

    Public Function [Get](ByVal Url As String) As HttpResponseMessage
        ' Blocks on the task so that tests can stay synchronous.
        Return Client.GetAsync(Url).Result
    End Function

    Public Function Text(ByVal Response As HttpResponseMessage) As String
        Return Response.Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' Posts the page's own form back (its hidden fields) with the given fields.
    ''' </summary>
    Public Function PostBack(ByVal Url As String, ByVal ParamArray Fields As String()) As String
        Dim Page As String = Text([Get](Url))
        Dim Form As New List(Of KeyValuePair(Of String, String))
        ' Collects the page's double-underscore hidden fields, such as view state, and
        ' HTML-decodes their values so they post back as the page sent them.
        For Each Hidden As Match In Regex.Matches(Page, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            Form.Add(New KeyValuePair(Of String, String)(Hidden.Groups(1).Value, Net.WebUtility.HtmlDecode(Hidden.Groups(2).Value)))
        Next
        ' Fields alternate name and value, so an odd count fails on Fields(i + 1).
        For i As Integer = 0 To Fields.Length - 1 Step 2
            Form.Add(New KeyValuePair(Of String, String)(Fields(i), Fields(i + 1)))
        Next
        Return Text(Client.PostAsync(Url, New FormUrlEncodedContent(Form)).Result)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Script("stop")
    End Sub

End Class
