' Stores id, title, url, logo and an img flag through setter-only properties, running
' InfaceValtaLor.Startup once before the class is first used.
Namespace Model

#Region "Ws_NetSql.Ws_FriendLink"
''' <summary>
''' Ws_NetSql.Ws_FriendLink
''' </summary>
Public Class Ws_FriendLink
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
    ''' url is stored as given, with no check of its format.
    ''' </summary>
    Public WriteOnly Property url() As string
        Set(ByVal Value As string)
            _url = Value
        End Set
    End Property
    Public WriteOnly Property logo() As string
        Set(ByVal Value As string)
            _logo = Value
        End Set
    End Property
    ''' <summary>
    ''' img is a Boolean kept apart from logo; setting logo does not change img, and img starts
    ''' False.
    ''' </summary>
    Public WriteOnly Property img() As Boolean
        Set(ByVal Value As Boolean)
            _img = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _title As String
    Private _url As String
    Private _logo As String
    Private _img As Boolean
#End Region

End Class
#End Region

End Namespace
