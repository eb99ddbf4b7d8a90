' Represents one administrator login record: an id, the name and password strings, an address
' string, a time and a pass flag. Each property has both a getter and a setter over a private
' field, so any value set can be read back unchanged.
Imports System
Namespace Model
    Public Class Ws_AdminLoginLog
        Public Sub New()
        End Sub
        ''' <summary>
        ''' id is a Long, so it holds values up to 9,223,372,036,854,775,807.
        ''' </summary>
        Public Property id() As Long
            Get
                Return _id
            End Get
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Private _id As Long
        Public Property username() As String
            Get
                Return _username
            End Get
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Private _username As String
        ''' <summary>
        ''' The password getter returns exactly the string that was last assigned.
        ''' </summary>
        Public Property password() As String
            Get
                Return _password
            End Get
            Set(ByVal Value As String)
                _password = Value
            End Set
        End Property
        Private _password As String
        Public Property ip() As String
            Get
                Return _ip
            End Get
            Set(ByVal Value As String)
                _ip = Value
            End Set
        End Property
        Private _ip As String
        ''' <summary>
        ''' _logintime has no initializer, so before it is set the getter returns Date.MinValue.
        ''' </summary>
        Public Property logintime() As Date
            Get
                Return _logintime
            End Get
            Set(ByVal Value As Date)
                _logintime = Value
            End Set
        End Property
        Private _logintime As Date
        ''' <summary>
        ''' ispass starts False, so a record whose flag was never set reads back False.
        ''' </summary>
        Public Property ispass() As Boolean
            Get
                Return _ispass
            End Get
            Set(ByVal Value As Boolean)
                _ispass = Value
            End Set
        End Property
        Private _ispass As Boolean
    End Class 'Ws_AdminLoginLog
End Namespace
