' Holds settings prefixed Collect as write-only values. Each setter stores its argument unchanged
' in a private field, and no member here reads a field back or checks one value against another.
' With no initializers, a new instance has 0 for each Integer, False for each Boolean and Nothing
' for each String.
Namespace Model
Public Class CollectInfo
    ''' <summary>
    ''' Any Integer is stored, so 0 or a negative value is kept as given; nothing here enforces a
    ''' minimum.
    ''' </summary>
    Public WriteOnly Property CollectTimeOut() As Integer
        Set(ByVal value As Integer)
            _CollectTimeOut = value
        End Set
    End Property
    Private _CollectTimeOut As Integer
    ''' <summary>
    ''' Each Boolean switch in this class is independent and starts False.
    ''' </summary>
    Public WriteOnly Property CollectReLoad() As Boolean
        Set(ByVal value As Boolean)
            _CollectReLoad = value
        End Set
    End Property
    Private _CollectReLoad As Boolean
    Public WriteOnly Property CollectGetIndexImg() As Boolean
        Set(ByVal value As Boolean)
            _CollectGetIndexImg = value
        End Set
    End Property
    Private _CollectGetIndexImg As Boolean
    Public WriteOnly Property CollectGetImg() As Boolean
        Set(ByVal value As Boolean)
            _CollectGetImg = value
        End Set
    End Property
    Private _CollectGetImg As Boolean
    Public WriteOnly Property CollectJumpBook() As Boolean
        Set(ByVal value As Boolean)
            _CollectJumpBook = value
        End Set
    End Property
    Private _CollectJumpBook As Boolean
    Public WriteOnly Property CollectStateBook() As Boolean
        Set(ByVal value As Boolean)
            _CollectStateBook = value
        End Set
    End Property
    Private _CollectStateBook As Boolean
    Public WriteOnly Property CollectMakeWith() As Boolean
        Set(ByVal value As Boolean)
            _CollectMakeWith = value
        End Set
    End Property
    Private _CollectMakeWith As Boolean
    Public WriteOnly Property CollectMakeReadAll() As Boolean
        Set(ByVal value As Boolean)
            _CollectMakeReadAll = value
        End Set
    End Property
    Private _CollectMakeReadAll As Boolean
    Public WriteOnly Property CollectMakeChapter() As Boolean
        Set(ByVal value As Boolean)
            _CollectMakeChapter = value
        End Set
    End Property
    Private _CollectMakeChapter As Boolean
    ''' <summary>
    ''' The Proxy settings are independent fields: setting CollectProxyOn to True does not fill or
    ''' validate CollectProxyHost or CollectProxyPort, which stay Nothing and 0 until they are set.
    ''' </summary>
    Public WriteOnly Property CollectProxyOn() As Boolean
        Set(ByVal value As Boolean)
            _CollectProxyOn = value
        End Set
    End Property
    Private _CollectProxyOn As Boolean
    Public WriteOnly Property CollectProxyHost() As String
        Set(ByVal value As String)
            _CollectProxyHost = value
        End Set
    End Property
    Private _CollectProxyHost As String
    ''' <summary>
    ''' Integer, so a port outside 0 to 65535 is stored exactly as given; no range is checked here.
    ''' </summary>
    Public WriteOnly Property CollectProxyPort() As Integer
        Set(ByVal value As Integer)
            _CollectProxyPort = value
        End Set
    End Property
    Private _CollectProxyPort As Integer
    Public WriteOnly Property CollectProxyByPass() As Boolean
        Set(ByVal value As Boolean)
            _CollectProxyByPass = value
        End Set
    End Property
    Private _CollectProxyByPass As Boolean
    Public WriteOnly Property CollectProxyUser() As String
        Set(ByVal value As String)
            _CollectProxyUser = value
        End Set
    End Property
    Private _CollectProxyUser As String
    ''' <summary>
    ''' Stored as plain text exactly as passed; this setter does no hashing or encoding.
    ''' </summary>
    Public WriteOnly Property CollectProxyPass() As String
        Set(ByVal value As String)
            _CollectProxyPass = value
        End Set
    End Property
    Private _CollectProxyPass As String
End Class

End Namespace
