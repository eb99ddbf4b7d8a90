' Holds one comment record: essay id and title, user id and name, the comment's title, body and
' time, and three Boolean flags. Values arrive only through setter-only properties and are copied
' unchanged into private fields. The shared constructor calls InfaceValtaLor.Startup once, before
' the class is first used.
Namespace Model

#Region "Ws_NetSql.Ws_EssayComment"
''' <summary>
''' Ws_NetSql.Ws_EssayComment
''' </summary>
Public Class Ws_EssayComment
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' essayid and essaytitle are stored independently, and nothing ties the title to the id, so
    ''' the caller must set both to match; userid and username work the same way.
    ''' </summary>
    Public WriteOnly Property essayid() As long
        Set(ByVal Value As long)
            _essayid = Value
        End Set
    End Property
    Public WriteOnly Property essaytitle() As string
        Set(ByVal Value As string)
            _essaytitle = Value
        End Set
    End Property
    Public WriteOnly Property userid() As long
        Set(ByVal Value As long)
            _userid = Value
        End Set
    End Property
    Public WriteOnly Property username() As string
        Set(ByVal Value As string)
            _username = Value
        End Set
    End Property
    Public WriteOnly Property essaycommenttitle() As string
        Set(ByVal Value As string)
            _essaycommenttitle = Value
        End Set
    End Property
    Public WriteOnly Property essaycomment() As string
        Set(ByVal Value As string)
            _essaycomment = Value
        End Set
    End Property
    ''' <summary>
    ''' _essaycommenttime holds DateTime.MinValue until set; no time is stamped automatically.
    ''' </summary>
    Public WriteOnly Property essaycommenttime() As DateTime
        Set(ByVal Value As DateTime)
            _essaycommenttime = Value
        End Set
    End Property
    ''' <summary>
    ''' essaycommentfo, essaycommentj and essaycommentonoff all start False until their setters are
    ''' called.
    ''' </summary>
    Public WriteOnly Property essaycommentfo() As Boolean
        Set(ByVal Value As Boolean)
            _essaycommentfo = Value
        End Set
    End Property
    Public WriteOnly Property essaycommentj() As Boolean
        Set(ByVal Value As Boolean)
            _essaycommentj = Value
        End Set
    End Property
    Public WriteOnly Property essaycommentonoff() As Boolean
        Set(ByVal Value As Boolean)
            _essaycommentonoff = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _essayid As Long
    Private _essaytitle As String
    Private _userid As Long
    Private _username As String
    Private _essaycommenttitle As String
    Private _essaycomment As String
    Private _essaycommenttime As DateTime
    Private _essaycommentfo As Boolean
    Private _essaycommentj As Boolean
    Private _essaycommentonoff As Boolean
#End Region

End Class
#End Region

End Namespace
