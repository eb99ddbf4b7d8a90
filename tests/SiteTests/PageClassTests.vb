Imports ValtaLor.Provider

''' <summary>
''' What the pages build on, through the classes themselves.
''' </summary>
Public Class PageClassTests

    ''' <summary>
    ''' Exposes the inherited GetUserUrl, setting RootFolder and the rewrite switch before each
    ''' call.
    ''' </summary>
    Private Class WapPage
        Inherits BaseWap
        Public Function Url(ByVal Text As String, ByVal Rewrite As Boolean) As String
            InfoSys.RootFolder = "/novel/"
            InfoSys.UrlReWrite = Rewrite
            Return GetUserUrl(Text)
        End Function
    End Class

    ''' <summary>
    ''' Exposes ReUrl. The test expects the rewritten form when Id equals AspxRewriteUrlLast
    ''' ("html"), and the aspx form otherwise.
    ''' </summary>
    Private Class Control
        Inherits BaseControl
        Public Function Url(ByVal Id As String) As String
            InfoSys.AspxRewriteUrlLast = "html"
            Return ReUrl(Id, "Book-5.html", "Book.aspx?ID=5")
        End Function
    End Class

    <Fact>
    Public Sub UrlHelpersFillPlaceholdersByTheRewriteSwitch()
        Dim Page As New WapPage
        ' With rewrite on, {EX} becomes empty and {ID} becomes "-"; with it off they become "?ID="
        ' and "&". {PathDir} takes RootFolder and {Version} becomes "1.1".
        Assert.Equal("/novel/Book5-2.aspx?v=1.1", Page.Url("{PathDir}Book{EX}5{ID}2.aspx?v={Version}", True))
        Assert.Equal("/novel/Book?ID=5&2.aspx?v=1.1", Page.Url("{PathDir}Book{EX}5{ID}2.aspx?v={Version}", False))
        ' Text without placeholders comes back unchanged.
        Assert.Equal("Book.aspx", Page.Url("Book.aspx", True))
        Assert.Equal("Book-5.html", New Control().Url("html"))
        Assert.Equal("Book.aspx?ID=5", New Control().Url("aspx"))
    End Sub

    <Fact>
    Public Sub BookStateIsOneForFinishedBooks()
        ' Each of the four finished-state words maps to 1, while a serial state or empty text maps
        ' to 0.
        For Each Finished As String In New String() {"已完成", "完本", "全本", "完结"}
            Assert.Equal(1S, ValtaLor.UI.Admin.CollectionShared.StateBook(Finished))
        Next
        Assert.Equal(0S, ValtaLor.UI.Admin.CollectionShared.StateBook("连载中"))
        Assert.Equal(0S, ValtaLor.UI.Admin.CollectionShared.StateBook(""))
    End Sub

    <Theory>
    <InlineData(GetType(ValtaLor.UI.Admin.BookClass))>
    <InlineData(GetType(ValtaLor.UI.Admin.BookUpdateList))>
    <InlineData(GetType(ValtaLor.UI.Admin.EssayClass))>
    <InlineData(GetType(ValtaLor.UI.Admin.NewsClass))>
    Public Sub UnloadDisposesThePageTable(ByVal PageType As Type)
        ' Page.Dt is reached late-bound, so each page type must create its DataTable when
        ' constructed. OnUnload is protected, hence the reflection call, and the table's Disposed
        ' event shows it was disposed.
        Dim Page As Object = Activator.CreateInstance(PageType)
        Dim Disposed As Boolean = False
        AddHandler CType(Page.Dt, Data.DataTable).Disposed, Sub() Disposed = True
        PageType.GetMethod("OnUnload", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Page, New Object() {EventArgs.Empty})
        Assert.True(Disposed)
    End Sub

End Class
