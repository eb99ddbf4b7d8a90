' Stores id, tid, title, path and fo for one record through setter-only properties, after
' InfaceValtaLor.Startup has run once.
Namespace Model

#Region "Ws_NetSql.Ws_Skin"
''' <summary>
''' Ws_NetSql.Ws_Skin
''' </summary>
Public Class Ws_Skin
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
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
    Public WriteOnly Property path() As string
        Set(ByVal Value As string)
            _path = Value
        End Set
    End Property
    ''' <summary>
    ''' fo is a Short, so values must lie within -32768 to 32767; CShort(40000) throws
    ''' OverflowException before the setter is reached.
    ''' </summary>
    Public WriteOnly Property fo() As Short
        Set(ByVal Value As Short)
            _fo = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _tid As Integer
    Private _title As String
    Private _path As String
    Private _fo As Short
#End Region

End Class
#End Region

End Namespace
