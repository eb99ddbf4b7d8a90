' Records one payment entry: an Integer id, a Long user id, a user name, an amount, a time, a
' Boolean flag and a pay id string. Each write-only property stores its value in a private field
' with no checks.
Imports System
Namespace Model
    Public Class Ws_UserPay
        Public Sub New()
        End Sub
        ''' <summary>
        ''' id is an Integer while userid is a Long. A userid above 2,147,483,647 therefore could
        ''' not be converted into id without an overflow.
        ''' </summary>
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Private _id As Integer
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
        ''' <summary>
        ''' paynum is a Single, which keeps about seven significant digits. For example, 12345678.9
        ''' assigned here is stored as 12345679.
        ''' </summary>
        Public WriteOnly Property paynum() As Single
            Set(ByVal Value As Single)
                _paynum = Value
            End Set
        End Property
        Private _paynum As Single
        Public WriteOnly Property paytime() As Date
            Set(ByVal Value As Date)
                _paytime = Value
            End Set
        End Property
        Private _paytime As Date
        ''' <summary>
        ''' payon starts False until it is set.
        ''' </summary>
        Public WriteOnly Property payon() As Boolean
            Set(ByVal Value As Boolean)
                _payon = Value
            End Set
        End Property
        Private _payon As Boolean
        Public WriteOnly Property payid() As String
            Set(ByVal Value As String)
                _payid = Value
            End Set
        End Property
        Private _payid As String
    End Class
End Namespace
