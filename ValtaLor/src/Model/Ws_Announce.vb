Namespace Model

#Region "Ws_NetSql.Ws_Announce"
''' <summary>
''' Ws_NetSql.Ws_Announce
''' </summary>
Public Class Ws_Announce
    ''' <summary>
    ''' Every property is write-only, so a value set here cannot be read back through this class.
    ''' </summary>
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property username() As string
        Set(ByVal Value As string)
            _username = Value
        End Set
    End Property
    Public WriteOnly Property texttype() As string
        Set(ByVal Value As string)
            _texttype = Value
        End Set
    End Property
    Public WriteOnly Property times() As DateTime
        Set(ByVal Value As DateTime)
            _times = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs once, before this type is first used. If InfaceValtaLor.Startup throws, every later use
    ''' of Ws_Announce fails with TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _username As String
    Private _texttype As String
    Private _times As DateTime
#End Region

End Class
#End Region

End Namespace
