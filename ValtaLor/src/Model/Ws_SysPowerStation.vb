' Stores gid, partid and dataid, all Integer, through setter-only properties, after
' InfaceValtaLor.Startup has run once.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerStation"
''' <summary>
''' Ws_NetSql.Ws_SysPowerStation
''' </summary>
Public Class Ws_SysPowerStation
    ''' <summary>
    ''' Unlike the other types in this namespace, this one has gid and no id member.
    ''' </summary>
    Public WriteOnly Property gid() As Integer
        Set(ByVal Value As Integer)
            _gid = Value
        End Set
    End Property
    Public WriteOnly Property partid() As Integer
        Set(ByVal Value As Integer)
            _partid = Value
        End Set
    End Property
    Public WriteOnly Property dataid() As Integer
        Set(ByVal Value As Integer)
            _dataid = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _gid As Integer
    Private _partid As Integer
    Private _dataid As Integer
#End Region

End Class
#End Region
End Namespace
