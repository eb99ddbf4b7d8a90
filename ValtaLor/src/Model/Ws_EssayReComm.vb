' Stores ermid with ermtitle, essayid with essaytitle, and an essayorder number, all through
' setter-only properties, after InfaceValtaLor.Startup has run once for the class.
Namespace Model

#Region "Ws_NetSql.Ws_EssayReComm"
''' <summary>
''' Ws_NetSql.Ws_EssayReComm
''' </summary>
Public Class Ws_EssayReComm
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property ermid() As Integer
        Set(ByVal Value As Integer)
            _ermid = Value
        End Set
    End Property
    Public WriteOnly Property ermtitle() As string
        Set(ByVal Value As string)
            _ermtitle = Value
        End Set
    End Property
    ''' <summary>
    ''' essayid is an Integer here, though Ws_EssayComment and Ws_EssayText take essayid as Long. An
    ''' id above 2147483647 fits those classes but not this one.
    ''' </summary>
    Public WriteOnly Property essayid() As Integer
        Set(ByVal Value As Integer)
            _essayid = Value
        End Set
    End Property
    Public WriteOnly Property essaytitle() As string
        Set(ByVal Value As string)
            _essaytitle = Value
        End Set
    End Property
    ''' <summary>
    ''' No ordering rule is enforced: duplicate or negative essayorder values are stored as given.
    ''' </summary>
    Public WriteOnly Property essayorder() As Integer
        Set(ByVal Value As Integer)
            _essayorder = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _ermid As Integer
    Private _ermtitle As String
    Private _essayid As Integer
    Private _essaytitle As String
    Private _essayorder As Integer
#End Region

End Class
#End Region

End Namespace
