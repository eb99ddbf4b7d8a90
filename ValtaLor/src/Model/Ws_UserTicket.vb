' Holds the ticket counts for one user: a Long uid, a total count and a count for today, both
' Integer, all set through write-only properties and starting at 0.
Namespace Model
    Public Class Ws_UserTicket
        Public Sub New()
        End Sub
        Public WriteOnly Property uid() As Long
            Set(ByVal Value As Long)
                _uid = Value
            End Set
        End Property
        Private _uid As Long
        Public WriteOnly Property TicketNum() As Integer
            Set(ByVal Value As Integer)
                _TicketNum = Value
            End Set
        End Property
        Private _TicketNum As Integer
        Public WriteOnly Property TicketTodayNum() As Integer
            Set(ByVal Value As Integer)
                _TicketTodayNum = Value
            End Set
        End Property
        Private _TicketTodayNum As Integer
    End Class
End Namespace
