' Holds the three values kept for a signed-in user: a Long user id, the user name and an Integer
' group id. Each is set through a write-only property and starts at 0 or Nothing.
Namespace Model
    Public Class Ws_UserSession
        Public Sub New()
        End Sub
        Public WriteOnly Property UserID() As Long
            Set(ByVal Value As Long)
                _UserID = Value
            End Set
        End Property
        Private _UserID As Long
        Public WriteOnly Property UserName() As String
            Set(ByVal Value As String)
                _UserName = Value
            End Set
        End Property
        Private _UserName As String
        Public WriteOnly Property GroupID() As Integer
            Set(ByVal Value As Integer)
                _GroupID = Value
            End Set
        End Property
        Private _GroupID As Integer
    End Class
End Namespace
