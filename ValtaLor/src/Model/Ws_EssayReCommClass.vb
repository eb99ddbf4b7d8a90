' Keeps an id, a title and an essaynum count set through setter-only properties;
' InfaceValtaLor.Startup runs once from the shared constructor.
Namespace Model
#Region "Ws_NetSql.Ws_EssayReCommClass"
''' <summary>
''' Ws_NetSql.Ws_EssayReCommClass
''' </summary>
Public Class Ws_EssayReCommClass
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
    ''' <summary>
    ''' essaynum is stored as given; nothing here recomputes it from other records.
    ''' </summary>
    Public WriteOnly Property essaynum() As Integer
        Set(ByVal Value As Integer)
            _essaynum = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _title As String
    Private _essaynum As Integer
#End Region

End Class
#End Region

End Namespace
