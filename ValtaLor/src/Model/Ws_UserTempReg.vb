' Holds one pending registration record. It combines identity fields (an Integer id and a Long
' userid), the user's name, summary, real name, mail, qq and address strings, three bank strings,
' a book id and title, a zptype string, a Long fo value and a registration time. Every property is
' write-only and copies its value into a private field. No setter checks or normalizes anything,
' so the record keeps exactly what the caller supplies.
Imports System
Namespace Model
    Public Class Ws_UserTempReg
        Public Sub New()
        End Sub
        ''' <summary>
        ''' id is an Integer while userid and fo are Longs. Those two can hold values above
        ''' 2,147,483,647 that id cannot.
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
        ''' usersum, userrealname, usermail, userqq and useradd are free-form strings that stay
        ''' Nothing until set.
        ''' </summary>
        Public WriteOnly Property usersum() As String
            Set(ByVal Value As String)
                _usersum = Value
            End Set
        End Property
        Private _usersum As String
        Public WriteOnly Property userrealname() As String
            Set(ByVal Value As String)
                _userrealname = Value
            End Set
        End Property
        Private _userrealname As String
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
        Public WriteOnly Property useradd() As String
            Set(ByVal Value As String)
                _useradd = Value
            End Set
        End Property
        Private _useradd As String
        ''' <summary>
        ''' userbank, userbankaccount and userbankname are kept as strings, so account numbers keep
        ''' leading zeros.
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
        ''' bookid is an Integer starting at 0, and booktitle is a separate string. Nothing here
        ''' ties the two together.
        ''' </summary>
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
        ''' userzptype is a string, not an enum, so any text is accepted.
        ''' </summary>
        Public WriteOnly Property userzptype() As String
            Set(ByVal Value As String)
                _userzptype = Value
            End Set
        End Property
        Private _userzptype As String
        Public WriteOnly Property fo() As Long
            Set(ByVal Value As Long)
                _fo = Value
            End Set
        End Property
        Private _fo As Long
        ''' <summary>
        ''' regtime is a Date and holds Date.MinValue until assigned.
        ''' </summary>
        Public WriteOnly Property regtime() As Date
            Set(ByVal Value As Date)
                _regtime = Value
            End Set
        End Property
        Private _regtime As Date
    End Class
End Namespace
