' Holds settings prefixed Essay as write-only fields. Setters copy each value unchanged, and
' nothing validates or combines them. No field has an initializer, so a fresh instance has 0 for
' each Short, False for each Boolean and Nothing for each String.
Namespace Model
Public Class EssayInfo
    ''' <summary>
    ''' Short, so only -32768 to 32767 can be stored. A wider value fails when it is narrowed at the
    ''' call.
    ''' </summary>
    Public WriteOnly Property EssayClassLevel() As Short
        Set(ByVal value As Short)
            _EssayClassLevel = value
        End Set
    End Property
    Private _EssayClassLevel As Short
    Public WriteOnly Property EssayWarFile() As Boolean
        Set(ByVal value As Boolean)
            _EssayWarFile = value
        End Set
    End Property
    Private _EssayWarFile As Boolean
    Public WriteOnly Property EssayWarPath() As String
        Set(ByVal value As String)
            _EssayWarPath = value
        End Set
    End Property
    Private _EssayWarPath As String
    Public WriteOnly Property EssayWarPathClass() As Short
        Set(ByVal value As Short)
            _EssayWarPathClass = value
        End Set
    End Property
    Private _EssayWarPathClass As Short
    ''' <summary>
    ''' The Booleans here are independent: EssayAutoHtml being False does not clear the Html
    ''' extension, path or path-class values, which are stored regardless.
    ''' </summary>
    Public WriteOnly Property EssayAutoHtml() As Boolean
        Set(ByVal value As Boolean)
            _EssayAutoHtml = value
        End Set
    End Property
    Private _EssayAutoHtml As Boolean
    Public WriteOnly Property EssayHtmlWriteTxt() As Boolean
        Set(ByVal value As Boolean)
            _EssayHtmlWriteTxt = value
        End Set
    End Property
    Private _EssayHtmlWriteTxt As Boolean
    Public WriteOnly Property EssayHtmlExtName() As String
        Set(ByVal value As String)
            _EssayHtmlExtName = value
        End Set
    End Property
    Private _EssayHtmlExtName As String
    Public WriteOnly Property EssayHtmlPath() As String
        Set(ByVal value As String)
            _EssayHtmlPath = value
        End Set
    End Property
    Private _EssayHtmlPath As String
    Public WriteOnly Property EssayHtmlPathClass() As Short
        Set(ByVal value As Short)
            _EssayHtmlPathClass = value
        End Set
    End Property
    Private _EssayHtmlPathClass As Short
    Public WriteOnly Property EssayAutoChapter() As Boolean
        Set(ByVal value As Boolean)
            _EssayAutoChapter = value
        End Set
    End Property
    Private _EssayAutoChapter As Boolean
    ''' <summary>
    ''' Stored whatever EssayAutoChapter holds; no code here makes one setting depend on the other.
    ''' </summary>
    Public WriteOnly Property EssayAutoChapterAuthor() As Boolean
        Set(ByVal value As Boolean)
            _EssayAutoChapterAuthor = value
        End Set
    End Property
    Private _EssayAutoChapterAuthor As Boolean
End Class

End Namespace
