' Holds the pieces of one mail message: the account name and password, a host string, the subject,
' the receive, sender and FormUser strings, and the body. Every property is write-only and stores
' its value unchanged in a private string field. Nothing here checks the addresses or requires any
' field to be filled.
Imports System
Namespace Model
    Public Class Ws_Mail
        Public Sub New()
        End Sub
        Public WriteOnly Property UserName() As String
            Set(ByVal Value As String)
                _UserName = Value
            End Set
        End Property
        Private _UserName As String
        ''' <summary>
        ''' The password is kept as the plain string assigned. The class does not alter it.
        ''' </summary>
        Public WriteOnly Property PassWord() As String
            Set(ByVal Value As String)
                _PassWord = Value
            End Set
        End Property
        Private _PassWord As String
        Public WriteOnly Property HostUrl() As String
            Set(ByVal Value As String)
                _HostUrl = Value
            End Set
        End Property
        Private _HostUrl As String
        Public WriteOnly Property Subject() As String
            Set(ByVal Value As String)
                _Subject = Value
            End Set
        End Property
        Private _Subject As String
        ''' <summary>
        ''' Receive, Sender and FormUser are three independent strings, and nothing here relates one
        ''' to another.
        ''' </summary>
        Public WriteOnly Property Receive() As String
            Set(ByVal Value As String)
                _Receive = Value
            End Set
        End Property
        Private _Receive As String
        Public WriteOnly Property Sender() As String
            Set(ByVal Value As String)
                _Sender = Value
            End Set
        End Property
        Private _Sender As String
        Public WriteOnly Property FormUser() As String
            Set(ByVal Value As String)
                _FormUser = Value
            End Set
        End Property
        Private _FormUser As String
        ''' <summary>
        ''' Body accepts a string of any length, or Nothing, since the setter does no check.
        ''' </summary>
        Public WriteOnly Property Body() As String
            Set(ByVal Value As String)
                _Body = Value
            End Set
        End Property
        Private _Body As String
    End Class
End Namespace
