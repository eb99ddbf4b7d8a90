' Records one ticket entry: a Long id and user id, the user's name, an Integer book id and the
' book title, an Integer nowmonth, the time of the entry and an address string. Each write-only
' property stores its value in a private field.
Imports System
Namespace Model
    Public Class Ws_UserTicketLog
        Public Sub New()
        End Sub
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Private _id As Long
        Public WriteOnly Property userid() As Long
            Set(ByVal Value As Long)
                _userid = Value
            End Set
        End Property
        Private _userid As Long
        Public WriteOnly Property username() As String
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Private _username As String
        Public WriteOnly Property bookid() As Integer
            Set(ByVal Value As Integer)
                _bookid = Value
            End Set
        End Property
        Private _bookid As Integer
        Public WriteOnly Property booktitle() As String
            Set(ByVal Value As String)
                _booktitle = Value
            End Set
        End Property
        Private _booktitle As String
        ''' <summary>
        ''' nowmonth is a plain Integer, and the setter accepts any value without a range check.
        ''' </summary>
        Public WriteOnly Property nowmonth() As Integer
            Set(ByVal Value As Integer)
                _nowmonth = Value
            End Set
        End Property
        Private _nowmonth As Integer
        ''' <summary>
        ''' tickettime is a Date holding Date.MinValue until set.
        ''' </summary>
        Public WriteOnly Property tickettime() As Date
            Set(ByVal Value As Date)
                _tickettime = Value
            End Set
        End Property
        Private _tickettime As Date
        ''' <summary>
        ''' userip is stored as a string, so any text, in any format, is kept.
        ''' </summary>
        Public WriteOnly Property userip() As String
            Set(ByVal Value As String)
                _userip = Value
            End Set
        End Property
        Private _userip As String
    End Class
End Namespace
