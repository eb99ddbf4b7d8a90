' Stores id, tid, title and onoff through setter-only properties, after a single
' InfaceValtaLor.Startup call from the shared constructor.
Namespace Model

#Region "Ws_NetSql.Ws_NewsClass"
''' <summary>
''' Ws_NetSql.Ws_NewsClass
''' </summary>
Public Class Ws_NewsClass
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' tid is just an Integer; nothing checks that it refers to an existing id, and it is 0 until
    ''' set.
    ''' </summary>
    Public WriteOnly Property tid() As Integer
        Set(ByVal Value As Integer)
            _tid = Value
        End Set
    End Property
    Public WriteOnly Property title() As string
        Set(ByVal Value As string)
            _title = Value
        End Set
    End Property
    Public WriteOnly Property onoff() As Boolean
        Set(ByVal Value As Boolean)
            _onoff = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _tid As Integer
    Private _title As String
    Private _onoff As Boolean
#End Region

End Class
#End Region

End Namespace
