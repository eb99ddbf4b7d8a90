' Holds one forum entry: id, a forumtid with its forumtclass name, title, url, image, three
' Boolean flags, two free-text strings and two Short counters. Every value passes through a
' setter-only property into a private field with no conversion beyond the property type. The
' shared constructor calls InfaceValtaLor.Startup once before the class is first used.
Namespace Model

#Region "Ws_NetSql.Ws_SysForum"
''' <summary>
''' Ws_NetSql.Ws_SysForum
''' </summary>
Public Class Ws_SysForum
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' forumtid and forumtclass are stored separately; the class does not check that the name
    ''' matches the id.
    ''' </summary>
    Public WriteOnly Property forumtid() As Integer
        Set(ByVal Value As Integer)
            _forumtid = Value
        End Set
    End Property
    Public WriteOnly Property forumtclass() As string
        Set(ByVal Value As string)
            _forumtclass = Value
        End Set
    End Property
    Public WriteOnly Property forumtitle() As string
        Set(ByVal Value As string)
            _forumtitle = Value
        End Set
    End Property
    Public WriteOnly Property forumurl() As string
        Set(ByVal Value As string)
            _forumurl = Value
        End Set
    End Property
    Public WriteOnly Property forumimg() As string
        Set(ByVal Value As string)
            _forumimg = Value
        End Set
    End Property
    ''' <summary>
    ''' forumfo, forumon and forumauthor all start False and are set independently of one another.
    ''' </summary>
    Public WriteOnly Property forumfo() As Boolean
        Set(ByVal Value As Boolean)
            _forumfo = Value
        End Set
    End Property
    Public WriteOnly Property forumon() As Boolean
        Set(ByVal Value As Boolean)
            _forumon = Value
        End Set
    End Property
    Public WriteOnly Property forumauthor() As Boolean
        Set(ByVal Value As Boolean)
            _forumauthor = Value
        End Set
    End Property
    Public WriteOnly Property forumself() As string
        Set(ByVal Value As string)
            _forumself = Value
        End Set
    End Property
    Public WriteOnly Property forumtext() As string
        Set(ByVal Value As string)
            _forumtext = Value
        End Set
    End Property
    ''' <summary>
    ''' forumrun and forumnum are Short, range -32768 to 32767; for example, CShort(40000) throws
    ''' OverflowException before either setter runs.
    ''' </summary>
    Public WriteOnly Property forumrun() As Short
        Set(ByVal Value As Short)
            _forumrun = Value
        End Set
    End Property
    Public WriteOnly Property forumnum() As Short
        Set(ByVal Value As Short)
            _forumnum = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _forumtid As Integer
    Private _forumtclass As String
    Private _forumtitle As String
    Private _forumurl As String
    Private _forumimg As String
    Private _forumfo As Boolean
    Private _forumon As Boolean
    Private _forumauthor As Boolean
    Private _forumself As String
    Private _forumtext As String
    Private _forumrun As Short
    Private _forumnum As Short
#End Region

End Class
#End Region

End Namespace
