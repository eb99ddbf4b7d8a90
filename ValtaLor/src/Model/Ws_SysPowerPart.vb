' Stores a title and five Boolean flags for one id: partsystem, partdelete, forums, runs and
' others. Values go in through setter-only properties, and InfaceValtaLor.Startup runs once from
' the shared constructor.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerPart"
''' <summary>
''' Ws_NetSql.Ws_SysPowerPart
''' </summary>
Public Class Ws_SysPowerPart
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
    Public WriteOnly Property partsystem() As Boolean
        Set(ByVal Value As Boolean)
            _partsystem = Value
        End Set
    End Property
    Public WriteOnly Property partdelete() As Boolean
        Set(ByVal Value As Boolean)
            _partdelete = Value
        End Set
    End Property
    ''' <summary>
    ''' Each flag is independent and starts False; setting one never changes another.
    ''' </summary>
    Public WriteOnly Property forums() As Boolean
        Set(ByVal Value As Boolean)
            _forums = Value
        End Set
    End Property
    Public WriteOnly Property runs() As Boolean
        Set(ByVal Value As Boolean)
            _runs = Value
        End Set
    End Property
    Public WriteOnly Property others() As Boolean
        Set(ByVal Value As Boolean)
            _others = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    ''' <summary>
    ''' _title starts as Nothing; an unset title is not replaced by any default.
    ''' </summary>
    Private _title As String
    Private _partsystem As Boolean
    Private _partdelete As Boolean
    Private _forums As Boolean
    Private _runs As Boolean
    Private _others As Boolean
#End Region

End Class
#End Region
End Namespace
