' Carries id, tid, title, two flags, collecttext and a skin path through setter-only properties. A
' one-time InfaceValtaLor.Startup call from the shared constructor runs first.
Namespace Model

#Region "Ws_NetSql.Ws_EssayClass"
''' <summary>
''' Ws_NetSql.Ws_EssayClass
''' </summary>
Public Class Ws_EssayClass
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property tid() As Integer
        Set(ByVal Value As Integer)
            _tid = Value
        End Set
    End Property
    Public WriteOnly Property title() As string
        Set(ByVal Value As string)
            _title = Value
        End Set
    End Property
    Public WriteOnly Property onoff() As Boolean
        Set(ByVal Value As Boolean)
            _onoff = Value
        End Set
    End Property
    Public WriteOnly Property collecton() As Boolean
        Set(ByVal Value As Boolean)
            _collecton = Value
        End Set
    End Property
    Public WriteOnly Property collecttext() As string
        Set(ByVal Value As string)
            _collecttext = Value
        End Set
    End Property
    ''' <summary>
    ''' If skinpath is never set, _skinpath keeps its initializer value. Setting Nothing replaces
    ''' that value with Nothing; it does not restore it.
    ''' </summary>
    Public WriteOnly Property skinpath() As string
        Set(ByVal Value As string)
            _skinpath = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _tid As Integer
    Private _title As String
    Private _onoff As Boolean
    Private _collecton As Boolean
    Private _collecttext As String
    ''' <summary>
    ''' The initializer runs in each instance constructor, so every new Ws_EssayClass starts with
    ''' this path before any setter is called.
    ''' </summary>
    Private _skinpath As String = "Essay/Class/Default.ascx"
#End Region

End Class
#End Region

End Namespace
