' Stores id, title, two Boolean flags and a filepath through setter-only properties;
' InfaceValtaLor.Startup runs once before first use.
Namespace Model

#Region "Ws_NetSql.Ws_Special"
''' <summary>
''' Ws_NetSql.Ws_Special
''' </summary>
Public Class Ws_Special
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
    ''' bookonoff and essayonoff are independent: both may be True, both False (the default), or
    ''' mixed.
    ''' </summary>
    Public WriteOnly Property bookonoff() As Boolean
        Set(ByVal Value As Boolean)
            _bookonoff = Value
        End Set
    End Property
    Public WriteOnly Property essayonoff() As Boolean
        Set(ByVal Value As Boolean)
            _essayonoff = Value
        End Set
    End Property
    ''' <summary>
    ''' filepath has no initializer, unlike the skin path in Ws_EssayClass, so it stays Nothing
    ''' until set.
    ''' </summary>
    Public WriteOnly Property filepath() As string
        Set(ByVal Value As string)
            _filepath = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _title As String
    Private _bookonoff As Boolean
    Private _essayonoff As Boolean
    Private _filepath As String
#End Region

End Class
#End Region

End Namespace
