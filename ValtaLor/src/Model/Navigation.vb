' Pairs a link title with its URL. The two-argument constructor fills both fields in one step,
' while the empty constructor leaves both Nothing until LinkTitle and LinkUrl are set.
Namespace Model
    Public Class Navigation
        Public Sub New()
        End Sub
        Public Sub New(ByVal Title As String, ByVal Url As String)
            _LinkTitle = Title
            _LinkUrl = Url
        End Sub
        Public WriteOnly Property LinkTitle() As String
            Set(ByVal Value As String)
                _LinkTitle = Value
            End Set
        End Property
        Private _LinkTitle As String
        Public WriteOnly Property LinkUrl() As String
            Set(ByVal Value As String)
                _LinkUrl = Value
            End Set
        End Property
        Private _LinkUrl As String
    End Class
End Namespace
