' Holds an id, an errmeg string and an errtime DateTime through write-only setters; errtime is
' DateTime.MinValue until assigned, because its field has no initializer.
Namespace Model
Public Class Ws_GetDataRuleErrLog
    Private _id As Long
    Public WriteOnly Property id() As Long
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property

    Private _errmeg As String
    Public WriteOnly Property errmeg() As String
        Set(ByVal value As String)
            _errmeg = value
        End Set
    End Property

    Private _errtime As DateTime
    Public WriteOnly Property errtime() As DateTime
        Set(ByVal value As DateTime)
            _errtime = value
        End Set
    End Property

End Class
End Namespace
