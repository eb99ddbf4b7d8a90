Imports System
Namespace Model
    ''' <summary>
    ''' One admin login attempt. id is Long here, unlike the Integer ids of the book records.
    ''' </summary>
    Public Class Ws_AdminLoginLog
        Public Sub New()
        End Sub
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Private _id As Long
        Public WriteOnly Property username() As String
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Private _username As String
        ''' <summary>
        ''' The value is stored as given.
        ''' </summary>
        Public WriteOnly Property password() As String
            Set(ByVal Value As String)
                _password = Value
            End Set
        End Property
        Private _password As String
        Public WriteOnly Property ip() As String
            Set(ByVal Value As String)
                _ip = Value
            End Set
        End Property
        Private _ip As String
        ''' <summary>
        ''' logintime stays at Date.MinValue until set.
        ''' </summary>
        Public WriteOnly Property logintime() As Date
            Set(ByVal Value As Date)
                _logintime = Value
            End Set
        End Property
        Private _logintime As Date
        ''' <summary>
        ''' ispass is False until set, so an unset record equals a failed attempt.
        ''' </summary>
        Public WriteOnly Property ispass() As Boolean
            Set(ByVal Value As Boolean)
                _ispass = Value
            End Set
        End Property
        Private _ispass As Boolean
    End Class 'Ws_AdminLoginLog
End Namespace
