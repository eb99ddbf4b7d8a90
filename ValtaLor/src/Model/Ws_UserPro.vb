' Holds one user record as write-only properties over private fields. The record covers identity
' and group numbers, several password and protect strings, the vip level, login count, login time
' and last address, money amounts, post and book counters, the registration time, a lock flag, the
' vote, ads and tj figures, an author title, a summary and an image string. No setter validates,
' converts or cross-checks its value, so the record holds exactly what callers assign. Numeric
' fields start at 0, Boolean fields at False, Date fields at Date.MinValue and strings at Nothing.
Imports System
Namespace Model
    Public Class Ws_UserPro
        Public Sub New()
        End Sub
        ''' <summary>
        ''' id is a Long while groupid is an Integer, and both start at 0.
        ''' </summary>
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
        ''' userpass, userpassts and userpassas are stored as the strings assigned. The class
        ''' neither transforms nor compares them.
        ''' </summary>
        Public WriteOnly Property userpass() As String
            Set(ByVal Value As String)
                _userpass = Value
            End Set
        End Property
        Private _userpass As String
        Public WriteOnly Property busername() As String
            Set(ByVal Value As String)
                _busername = Value
            End Set
        End Property
        Private _busername As String
        Public WriteOnly Property groupid() As Integer
            Set(ByVal Value As Integer)
                _groupid = Value
            End Set
        End Property
        Private _groupid As Integer
        Public WriteOnly Property userpassts() As String
            Set(ByVal Value As String)
                _userpassts = Value
            End Set
        End Property
        Private _userpassts As String
        Public WriteOnly Property userpassas() As String
            Set(ByVal Value As String)
                _userpassas = Value
            End Set
        End Property
        Private _userpassas As String
        ''' <summary>
        ''' userprotectask and userprotectkey are a further pair of strings with no initial value.
        ''' </summary>
        Public WriteOnly Property userprotectask() As String
            Set(ByVal Value As String)
                _userprotectask = Value
            End Set
        End Property
        Private _userprotectask As String
        Public WriteOnly Property userprotectkey() As String
            Set(ByVal Value As String)
                _userprotectkey = Value
            End Set
        End Property
        Private _userprotectkey As String
        ''' <summary>
        ''' uservip is a Short, limited to -32768 through 32767. A larger value reaching it through
        ''' an implicit conversion throws an OverflowException.
        ''' </summary>
        Public WriteOnly Property uservip() As Short
            Set(ByVal Value As Short)
                _uservip = Value
            End Set
        End Property
        Private _uservip As Short
        Public WriteOnly Property userlogin() As Integer
            Set(ByVal Value As Integer)
                _userlogin = Value
            End Set
        End Property
        Private _userlogin As Integer
        ''' <summary>
        ''' userlogintime and, further down, userregtime are Date fields that hold Date.MinValue
        ''' until set.
        ''' </summary>
        Public WriteOnly Property userlogintime() As Date
            Set(ByVal Value As Date)
                _userlogintime = Value
            End Set
        End Property
        Private _userlogintime As Date
        ''' <summary>
        ''' userloginlastip is a plain string with no format check, so any text is accepted.
        ''' </summary>
        Public WriteOnly Property userloginlastip() As String
            Set(ByVal Value As String)
                _userloginlastip = Value
            End Set
        End Property
        Private _userloginlastip As String
        ''' <summary>
        ''' usermoney is a Single while uservipmoney is an Integer. The first keeps fractions to
        ''' about seven significant digits; the second drops them, so 19.99 converted into
        ''' uservipmoney becomes 20.
        ''' </summary>
        Public WriteOnly Property usermoney() As Single
            Set(ByVal Value As Single)
                _usermoney = Value
            End Set
        End Property
        Private _usermoney As Single
        Public WriteOnly Property uservipmoney() As Integer
            Set(ByVal Value As Integer)
                _uservipmoney = Value
            End Set
        End Property
        Private _uservipmoney As Integer
        ''' <summary>
        ''' userpost is an Integer that starts at 0, and the setter accepts negatives.
        ''' </summary>
        Public WriteOnly Property userpost() As Integer
            Set(ByVal Value As Integer)
                _userpost = Value
            End Set
        End Property
        Private _userpost As Integer
        Public WriteOnly Property userregtime() As Date
            Set(ByVal Value As Date)
                _userregtime = Value
            End Set
        End Property
        Private _userregtime As Date
        ''' <summary>
        ''' userlock starts False.
        ''' </summary>
        Public WriteOnly Property userlock() As Boolean
            Set(ByVal Value As Boolean)
                _userlock = Value
            End Set
        End Property
        Private _userlock As Boolean
        ''' <summary>
        ''' usertjnum, uservotenum and useradsnum are Integer fields reaching 2,147,483,647.
        ''' </summary>
        Public WriteOnly Property usertjnum() As Integer
            Set(ByVal Value As Integer)
                _usertjnum = Value
            End Set
        End Property
        Private _usertjnum As Integer
        ''' <summary>
        ''' uservotetoday, useradstoday and usertjtoday are Short fields holding at most 32767. Each
        ''' setter takes a Short, so a wider value has to pass a narrowing conversion first.
        ''' </summary>
        Public WriteOnly Property uservotetoday() As Short
            Set(ByVal Value As Short)
                _uservotetoday = Value
            End Set
        End Property
        Private _uservotetoday As Short
        Public WriteOnly Property useradstoday() As Short
            Set(ByVal Value As Short)
                _useradstoday = Value
            End Set
        End Property
        Private _useradstoday As Short
        ''' <summary>
        ''' authortitle, usersum and userimg are free-form strings that stay Nothing until assigned.
        ''' </summary>
        Public WriteOnly Property authortitle() As String
            Set(ByVal Value As String)
                _authortitle = Value
            End Set
        End Property
        Private _authortitle As String
        Public WriteOnly Property usersum() As String
            Set(ByVal Value As String)
                _usersum = Value
            End Set
        End Property
        Private _usersum As String
        Public WriteOnly Property uservotenum() As Integer
            Set(ByVal Value As Integer)
                _uservotenum = Value
            End Set
        End Property
        Private _uservotenum As Integer
        Public WriteOnly Property usertjtoday() As Short
            Set(ByVal Value As Short)
                _usertjtoday = Value
            End Set
        End Property
        Private _usertjtoday As Short
        Public WriteOnly Property useradsnum() As Integer
            Set(ByVal Value As Integer)
                _useradsnum = Value
            End Set
        End Property
        Private _useradsnum As Integer
        ''' <summary>
        ''' userbooksave is an Integer that starts at 0.
        ''' </summary>
        Public WriteOnly Property userbooksave() As Integer
            Set(ByVal Value As Integer)
                _userbooksave = Value
            End Set
        End Property
        Private _userbooksave As Integer
        Public WriteOnly Property userimg() As String
            Set(ByVal Value As String)
                _userimg = Value
            End Set
        End Property
        Private _userimg As String
    End Class
End Namespace
