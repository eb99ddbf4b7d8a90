''' <summary>
''' The site's pages and handlers, reached over HTTP as its users reach them.
''' </summary>
Public Class SiteTests
    Implements IClassFixture(Of Site)

    Private ReadOnly Site As Site

    ''' <summary>
    ''' As a class fixture, one Site is started for all of this class's tests and disposed after the
    ''' last one.
    ''' </summary>
    Public Sub New(ByVal Site As Site)
        Me.Site = Site
    End Sub

    <Fact>
    Public Sub EveryPageOpensWithItsControls()
        For Each Markup As String In Directory.GetFiles(Site.Root, "*.aspx", SearchOption.AllDirectories)
            ' Drops Root and its separator, so a markup file's path under src becomes its URL.
            Dim Url As String = Markup.Substring(Site.Root.Length + 1)
            Dim Response As HttpResponseMessage = Site.Get(Url)
            Dim Page As String = Site.Text(Response)
            Assert.True(Response.StatusCode = Net.HttpStatusCode.OK, Url & ": " & Page)
            ' Only the error page may carry ErrUrl; on any other page it means the error page was
            ' shown instead.
            If Url <> "Error500.aspx" Then Assert.DoesNotContain("id=""ErrUrl""", Page)
            ' Each control of the markup is in the page; WsTreeView and an empty RadioButtonList render no element.
            For Each Control As Match In Regex.Matches(File.ReadAllText(Markup), "<(?!Ws:WsTreeView|asp:RadioButtonList)[^>]*(?:ID|id)=""(\w+)"" [^>]*runat=""server""")
                Assert.True(Page.Contains("id=""" & Control.Groups(1).Value & """"), Url & " lacks " & Control.Groups(1).Value)
            Next
        Next
    End Sub

    <Fact>
    Public Sub UnhandledErrorsReachTheErrorPage()
        ' A form posted back with a broken view state fails in the page itself.
        For Each Url As String In New String() {"Login.aspx", "BookClass.aspx", "Author/Index.aspx", "Author/Login.aspx?from=1"}
            ' "broken!" isn't valid Base64, so decoding the view state fails. The error page then
            ' shows the failing path with a leading slash and a Base-64 message.
            Dim Page As String = Site.Text(Site.Client.PostAsync(Url, New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"__VIEWSTATE", "broken!"}})).Result)
            Assert.Contains("<span id=""ErrUrl"">/" & Url & "</span>", Page)
            Assert.Matches("<span id=""ErrorMessage"">[^<]*Base-64[^<]*</span>", Page)
        Next
    End Sub

    <Fact>
    Public Sub CaptchaAnswersWithAnImageAndASession()
        Dim Response As HttpResponseMessage = Site.Get("ValidatorCode.aspx")
        Assert.Equal("image/gif", Response.Content.Headers.ContentType.MediaType)
        ' Every GIF starts with these four bytes.
        Assert.Equal("GIF8", Text.Encoding.ASCII.GetString(Response.Content.ReadAsByteArrayAsync().Result, 0, 4))
        ' Readable only because the client keeps no cookies of its own.
        Assert.Contains(Response.Headers.GetValues("Set-Cookie"), Function(Cookie) Cookie.StartsWith("ASP.NET_SessionId="))
    End Sub

    <Fact>
    Public Sub PasswordStrengthFollowsTheWatchedBox()
        Dim Page As String = Site.Text(Site.Get("UserAll.aspx"))
        Assert.Contains("function PassSecurityLevel(", Page)
        Assert.Contains("oninput=""PassSecurityLevel(this,&#39;PassSecurity&#39;,&#39;/Images/Pass/&#39;,6,30,5);""", Page)
        Assert.Contains("<img id=""PassSecurity"" src=""/Images/Pass/0.gif"" />", Page)
        For Each Rated As String() In New String()() {New String() {"abc12", "0"}, New String() {"abcdef", "1"}, _
                New String() {"Abc12!", "4"}, New String() {"Abcdefgh12345!xy", "5"}, New String() {New String("a"c, 30), "5"}}
            ' Per the expected pairs, "abc12" rates 0, "abcdef" rates 1, "Abc12!" rates 4, and
            ' both the 16-character mix and thirty "a"s rate 5.
            Page = Site.PostBack("UserAdmin.aspx", "PassWord", Rated(0))
            Assert.Contains("src=""/Images/Pass/" & Rated(1) & ".gif""", Page)
        Next
    End Sub

    <Fact>
    Public Sub EditorUploadSavesThePostedFile()
        ' A GUID in the name keeps runs from meeting an earlier upload. The file is deleted once
        ' checked.
        Dim Name As String = "note-" & Guid.NewGuid().ToString("N") & ".txt"
        Dim Form As New MultipartFormDataContent()
        Form.Add(New ByteArrayContent(Text.Encoding.UTF8.GetBytes("uploaded text")), "file", Name)
        Dim Answer As String = Site.Text(Site.Client.PostAsync("FreeTextBoxControls/FreeTextBox.Upload.aspx", Form).Result)
        ' The handler answers with the file's site path under /UpLoad/.
        Assert.Equal("/UpLoad/" & Name, Answer.Trim())
        Dim Saved As String = Path.Combine(Site.Root, "UpLoad", Name)
        Assert.Equal("uploaded text", File.ReadAllText(Saved))
        File.Delete(Saved)

        ' A GET with no file is expected to answer with text starting "1440:".
        Answer = Site.Text(Site.Get("FreeTextBoxControls/FreeTextBox.Upload.aspx"))
        Assert.StartsWith("1440:", Answer.Trim())
    End Sub

    <Fact>
    Public Sub TransparentGifMarksItsBackgroundTransparent()
        Dim Gif As Byte() = Site.Get("transparentGifClass.aspx").Content.ReadAsByteArrayAsync().Result
        Assert.Equal("GIF89a", Text.Encoding.ASCII.GetString(Gif, 0, 6))
        ' Skips the 6-byte header and 7-byte screen descriptor, then the global colour table. The
        ' low three bits N of byte 10 give 2 << N entries of 3 bytes each; for N = 7 that is 256
        ' entries, so At = 13 + 768 = 781.
        Dim At As Integer = 13 + 3 * (2 << (Gif(10) And 7))
        ' Graphic Control Extension: transparency flag set, transparent index 0, whose colour is the
        ' palette's first entry, the background white.
        Assert.Equal(New Byte() {&H21, &HF9, 4}, Gif.Skip(At).Take(3).ToArray())
        ' Byte At+3 is the extension's packed field, whose bit 0 is the transparency flag. Bytes
        ' At+4 and At+5 are the delay, and At+6 is the transparent index.
        Assert.Equal(1, Gif(At + 3) And 1)
        Assert.Equal(0, Gif(At + 6))
        Assert.Equal(New Byte() {255, 255, 255}, Gif.Skip(13).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub EssayAttachmentsAnswerTheBrowsersCall()
        ' Deleting both essays' rows first lets the test run repeatedly. psql prints the RETURNING
        ' ids one per line in insert order, so Ids(0), Ids(1) and Ids(2) belong to a1.jpg, b.doc
        ' and a2.txt.
        Dim Ids As String() = Database.Sql("DELETE FROM ws_essayattachments WHERE essayid IN (91001, 91002); " & _
            "INSERT INTO ws_essayattachments (userid, essayid, filepath, filename, fileoldname) VALUES " & _
            "(5, 91001, 'UpLoad/', 'a1.jpg', '插图.jpg'), (5, 91002, 'UpLoad/', 'b.doc', 'b.doc'), (5, 91001, 'UpLoad/', 'a2.txt', NULL) RETURNING id").Split(ControlChars.Lf)
        Dim Json As New Web.Script.Serialization.JavaScriptSerializer()
        For Each Page As String In New String() {"Admin.Essay", "Admin.EssayRedact", "Author.EssayMeAdd"}
            ' AjaxPro addresses a page class as "ajaxpro/<type>,<assembly>.ashx", naming the
            ' method in the X-AjaxPro-Method header.
            Dim Url As String = "ajaxpro/ValtaLor.UI." & Page & ",ValtaLorUI.ashx"
            Dim Request As New HttpRequestMessage(HttpMethod.Post, Url) With {.Content = New StringContent("{""essayid"":91001}")}
            Request.Headers.Add("X-AjaxPro-Method", "GetEssayAttachments")
            Dim Response As HttpResponseMessage = Site.Client.SendAsync(Request).Result
            ' Only essay 91001's rows come back, as id|original name|path plus file name, each
            ' ending in a line feed. A NULL original name leaves the middle field empty, and the
            ' JSON string is deserialized before comparing.
            Assert.Equal(Ids(0) & "|插图.jpg|UpLoad/a1.jpg" & vbLf & Ids(2) & "||UpLoad/a2.txt" & vbLf, Json.Deserialize(Of String)(Site.Text(Response)))

            ' A public method that is not marked [AjaxMethod] is refused.
            Request = New HttpRequestMessage(HttpMethod.Post, Url) With {.Content = New StringContent("{}")}
            Request.Headers.Add("X-AjaxPro-Method", "ProcessRequest")
            Response = Site.Client.SendAsync(Request).Result
            ' The refusal comes back as status 400 with a JSON object holding an "error" key.
            Assert.Equal(Net.HttpStatusCode.BadRequest, Response.StatusCode)
            Assert.Contains("error", Json.Deserialize(Of Dictionary(Of String, String))(Site.Text(Response)).Keys)
        Next
    End Sub

End Class
