' Stores a title and four Boolean flags for one id through setter-only properties, after
' InfaceValtaLor.Startup has run once.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerData"
''' <summary>
''' Ws_NetSql.Ws_SysPowerData
''' </summary>
Public Class Ws_SysPowerData
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property title() As string
        Set(ByVal Value As string)
            _title = Value
        End Set
    End Property
    ''' <summary>
    ''' datasystem, datadelete, bookdata and essaydata are independent. Each defaults to False, so a
    ''' new instance has all four off until a setter is called.
    ''' </summary>
    Public WriteOnly Property datasystem() As Boolean
        Set(ByVal Value As Boolean)
            _datasystem = Value
        End Set
    End Property
    Public WriteOnly Property datadelete() As Boolean
        Set(ByVal Value As Boolean)
            _datadelete = Value
        End Set
    End Property
    Public WriteOnly Property bookdata() As Boolean
        Set(ByVal Value As Boolean)
            _bookdata = Value
        End Set
    End Property
    Public WriteOnly Property essaydata() As Boolean
        Set(ByVal Value As Boolean)
            _essaydata = Value
        End Set
    End Property

    ''' <summary>
    ''' Startup runs at most once per class. If it throws, the type stays unusable and later uses
    ''' raise TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _title As String
    Private _datasystem As Boolean
    Private _datadelete As Boolean
    Private _bookdata As Boolean
    Private _essaydata As Boolean
#End Region

End Class
#End Region
End Namespace
