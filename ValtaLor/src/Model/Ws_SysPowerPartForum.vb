' Stores id, partid, forumtid and forumid, all Integer, through setter-only properties once
' InfaceValtaLor.Startup has run for the class.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerPartForum"
''' <summary>
''' Ws_NetSql.Ws_SysPowerPartForum
''' </summary>
Public Class Ws_SysPowerPartForum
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
    ''' <summary>
    ''' forumtid and forumid are stored side by side, with no check that one belongs to the other.
    ''' </summary>
    Public WriteOnly Property forumtid() As Integer
        Set(ByVal Value As Integer)
            _forumtid = Value
        End Set
    End Property
    Public WriteOnly Property forumid() As Integer
        Set(ByVal Value As Integer)
            _forumid = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _partid As Integer
    Private _forumtid As Integer
    Private _forumid As Integer
#End Region

End Class
#End Region
End Namespace
