' Stores id, partid, runid and a runs string through setter-only properties; the members match
' Ws_SysPowerPartOther one for one.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerPartRun"
''' <summary>
''' Ws_NetSql.Ws_SysPowerPartRun
''' </summary>
Public Class Ws_SysPowerPartRun
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property partid() As Integer
        Set(ByVal Value As Integer)
            _partid = Value
        End Set
    End Property
    Public WriteOnly Property runid() As Integer
        Set(ByVal Value As Integer)
            _runid = Value
        End Set
    End Property
    ''' <summary>
    ''' Any string, Nothing included, is kept as given; the class does not parse runs.
    ''' </summary>
    Public WriteOnly Property runs() As string
        Set(ByVal Value As string)
            _runs = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _partid As Integer
    Private _runid As Integer
    Private _runs As String
#End Region

End Class
#End Region
End Namespace
