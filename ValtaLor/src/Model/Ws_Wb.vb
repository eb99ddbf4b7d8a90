' Holds one account record: an Integer id, the user name and password strings, a phone string, two
' bank strings and a lock flag. Each write-only property copies its value into a private field
' without validation.
Namespace Model
    Public Class Ws_Wb
        Public Sub New()
        End Sub
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Private _id As Integer
        Public WriteOnly Property username() As String
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Private _username As String
        ''' <summary>
        ''' userpass is kept exactly as the string assigned.
        ''' </summary>
        Public WriteOnly Property userpass() As String
            Set(ByVal Value As String)
                _userpass = Value
            End Set
        End Property
        Private _userpass As String
        ''' <summary>
        ''' usertel is a string, so leading zeros and separators are kept.
        ''' </summary>
        Public WriteOnly Property usertel() As String
            Set(ByVal Value As String)
                _usertel = Value
            End Set
        End Property
        Private _usertel As String
        ''' <summary>
        ''' userbank and userbankaccout are independent strings that stay Nothing until set.
        ''' </summary>
        Public WriteOnly Property userbank() As String
            Set(ByVal Value As String)
                _userbank = Value
            End Set
        End Property
        Private _userbank As String
        Public WriteOnly Property userbankaccout() As String
            Set(ByVal Value As String)
                _userbankaccout = Value
            End Set
        End Property
        Private _userbankaccout As String
        ''' <summary>
        ''' userlock starts False.
        ''' </summary>
        Public WriteOnly Property userlock() As Boolean
            Set(ByVal Value As Boolean)
                _userlock = Value
            End Set
        End Property
        Private _userlock As Boolean
    End Class
End Namespace
