' Stores id, dataid and nclassid, all Integer, through setter-only properties, after
' InfaceValtaLor.Startup has run once.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerDataEssay"
''' <summary>
''' Ws_NetSql.Ws_SysPowerDataEssay
''' </summary>
Public Class Ws_SysPowerDataEssay
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' dataid and nclassid are 0 until set, and 0 is stored like any other value.
    ''' </summary>
    Public WriteOnly Property dataid() As Integer
        Set(ByVal Value As Integer)
            _dataid = Value
        End Set
    End Property
    Public WriteOnly Property nclassid() As Integer
        Set(ByVal Value As Integer)
            _nclassid = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _dataid As Integer
    Private _nclassid As Integer
#End Region

End Class
#End Region
End Namespace
