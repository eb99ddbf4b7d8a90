' Holds the extra profile data for one user, keyed by a Long uid. It covers real name, mail, an
' address string, birthday, city, a Boolean sex flag, home URL, other contact handles, bank
' details and two mobile strings. Each write-only property copies its value into a private field,
' and nothing is validated or formatted on the way in.
Imports System
Namespace Model
    Public Class Ws_UserProInfo
        Public Sub New()
        End Sub
        ''' <summary>
        ''' uid is a Long, the same width as the id of Ws_UserPro, so any value that fits there fits
        ''' here.
        ''' </summary>
        Public WriteOnly Property uid() As Long
            Set(ByVal Value As Long)
                _uid = Value
            End Set
        End Property
        Private _uid As Long
        Public WriteOnly Property userrealname() As String
            Set(ByVal Value As String)
                _userrealname = Value
            End Set
        End Property
        Private _userrealname As String
        ''' <summary>
        ''' usermail and userqq take any string; no address format is checked.
        ''' </summary>
        Public WriteOnly Property usermail() As String
            Set(ByVal Value As String)
                _usermail = Value
            End Set
        End Property
        Private _usermail As String
        Public WriteOnly Property userqq() As String
            Set(ByVal Value As String)
                _userqq = Value
            End Set
        End Property
        Private _userqq As String
        ''' <summary>
        ''' userbrithday is a Date, so it stores a time of day as well. Until set it holds
        ''' Date.MinValue.
        ''' </summary>
        Public WriteOnly Property userbrithday() As Date
            Set(ByVal Value As Date)
                _userbrithday = Value
            End Set
        End Property
        Private _userbrithday As Date
        Public WriteOnly Property usercity() As String
            Set(ByVal Value As String)
                _usercity = Value
            End Set
        End Property
        Private _usercity As String
        ''' <summary>
        ''' usersex is Boolean, so it can hold only two states, and it starts False.
        ''' </summary>
        Public WriteOnly Property usersex() As Boolean
            Set(ByVal Value As Boolean)
                _usersex = Value
            End Set
        End Property
        Private _usersex As Boolean
        ''' <summary>
        ''' userhomeurl and usermsn are plain strings kept exactly as assigned.
        ''' </summary>
        Public WriteOnly Property userhomeurl() As String
            Set(ByVal Value As String)
                _userhomeurl = Value
            End Set
        End Property
        Private _userhomeurl As String
        Public WriteOnly Property usermsn() As String
            Set(ByVal Value As String)
                _usermsn = Value
            End Set
        End Property
        Private _usermsn As String
        Public WriteOnly Property useradd() As String
            Set(ByVal Value As String)
                _useradd = Value
            End Set
        End Property
        Private _useradd As String
        ''' <summary>
        ''' userbank, userbankaccount and userbankname store the assigned strings unchanged, leading
        ''' zeros included.
        ''' </summary>
        Public WriteOnly Property userbank() As String
            Set(ByVal Value As String)
                _userbank = Value
            End Set
        End Property
        Private _userbank As String
        Public WriteOnly Property userbankaccount() As String
            Set(ByVal Value As String)
                _userbankaccount = Value
            End Set
        End Property
        Private _userbankaccount As String
        Public WriteOnly Property userbankname() As String
            Set(ByVal Value As String)
                _userbankname = Value
            End Set
        End Property
        Private _userbankname As String
        ''' <summary>
        ''' usermob and usermobmid are strings rather than numbers, so no digits are lost and any
        ''' text is accepted.
        ''' </summary>
        Public WriteOnly Property usermob() As String
            Set(ByVal Value As String)
                _usermob = Value
            End Set
        End Property
        Private _usermob As String
        Public WriteOnly Property usermobmid() As String
            Set(ByVal Value As String)
                _usermobmid = Value
            End Set
        End Property
        Private _usermobmid As String
    End Class
End Namespace
