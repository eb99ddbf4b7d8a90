' Stores a userid and bookid pair with a Short booksavefo, a Long bookmark and an Integer
' bookmarkpage through setter-only properties, after InfaceValtaLor.Startup has run once.
Namespace Model
#Region "Ws_NetSql.Ws_UserBookSave"
''' <summary>
''' Ws_NetSql.Ws_UserSave
''' </summary>
Public Class Ws_UserBookSave
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property userid() As long
        Set(ByVal Value As long)
            _userid = Value
        End Set
    End Property
    Public WriteOnly Property bookid() As Integer
        Set(ByVal Value As Integer)
            _bookid = Value
        End Set
    End Property
    ''' <summary>
    ''' booksavefo is a Short; CShort(40000) throws OverflowException before the setter runs.
    ''' </summary>
    Public WriteOnly Property booksavefo() As Short
        Set(ByVal Value As Short)
            _booksavefo = Value
        End Set
    End Property
    Public WriteOnly Property bookmark() As long
        Set(ByVal Value As long)
            _bookmark = Value
        End Set
    End Property
    Public WriteOnly Property bookmarkpage() As Integer
        Set(ByVal Value As Integer)
            _bookmarkpage = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _userid As Long
    Private _bookid As Integer
    Private _booksavefo As Short
    Private _bookmark As Long
    ''' <summary>
    ''' Starts at 1 rather than 0, so an instance whose bookmarkpage setter is never called holds
    ''' page 1.
    ''' </summary>
    Private _bookmarkpage As Integer = 1
#End Region

End Class
#End Region
End Namespace
