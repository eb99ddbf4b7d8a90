' Holds one group's settings: a Short grouptype, two Boolean flags, a title and image, and five
' Integer amounts (groupmoney and four groupnum values). Every value is copied unchanged from a
' setter-only property into a private field; nothing is checked or derived. InfaceValtaLor.Startup
' runs once from the shared constructor before first use.
Namespace Model
#Region "Ws_NetSql.Ws_UserGroup"
''' <summary>
''' Ws_NetSql.Ws_UserGroup
''' </summary>
Public Class Ws_UserGroup
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' grouptype is a Short, so values outside -32768 to 32767 fail at conversion; for example,
    ''' CShort(40000) raises OverflowException.
    ''' </summary>
    Public WriteOnly Property grouptype() As Short
        Set(ByVal Value As Short)
            _grouptype = Value
        End Set
    End Property
    ''' <summary>
    ''' groupsystem and groupreadonly default to False, and both can be True at once since nothing
    ''' here ties them together.
    ''' </summary>
    Public WriteOnly Property groupsystem() As Boolean
        Set(ByVal Value As Boolean)
            _groupsystem = Value
        End Set
    End Property
    Public WriteOnly Property groupreadonly() As Boolean
        Set(ByVal Value As Boolean)
            _groupreadonly = Value
        End Set
    End Property
    Public WriteOnly Property grouptitle() As string
        Set(ByVal Value As string)
            _grouptitle = Value
        End Set
    End Property
    Public WriteOnly Property groupimg() As string
        Set(ByVal Value As string)
            _groupimg = Value
        End Set
    End Property
    Public WriteOnly Property groupmoney() As Integer
        Set(ByVal Value As Integer)
            _groupmoney = Value
        End Set
    End Property
    ''' <summary>
    ''' The groupnum values are plain Integers; 0 and negative numbers are stored as given, with no
    ''' meaning attached in this class.
    ''' </summary>
    Public WriteOnly Property groupnumads() As Integer
        Set(ByVal Value As Integer)
            _groupnumads = Value
        End Set
    End Property
    Public WriteOnly Property groupnumsave() As Integer
        Set(ByVal Value As Integer)
            _groupnumsave = Value
        End Set
    End Property
    Public WriteOnly Property groupnumcom() As Integer
        Set(ByVal Value As Integer)
            _groupnumcom = Value
        End Set
    End Property
    Public WriteOnly Property groupnumuser() As Integer
        Set(ByVal Value As Integer)
            _groupnumuser = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _grouptype As Short
    Private _groupsystem As Boolean
    Private _groupreadonly As Boolean
    Private _grouptitle As String
    Private _groupimg As String
    Private _groupmoney As Integer
    Private _groupnumads As Integer
    Private _groupnumsave As Integer
    Private _groupnumcom As Integer
    Private _groupnumuser As Integer
#End Region

End Class
#End Region
End Namespace
