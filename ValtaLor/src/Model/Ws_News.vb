' Holds one news record: id, nclass name and nclassid, title, image, text, time, writer, newsfrom,
' a hit count and a newsonoff flag. Each value comes in through a setter-only property and lands
' unchanged in a private field; nothing is derived or validated. InfaceValtaLor.Startup runs once
' from the shared constructor before first use.
Namespace Model

#Region "Ws_NetSql.Ws_News"
''' <summary>
''' Ws_NetSql.Ws_News
''' </summary>
Public Class Ws_News
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' nclass and nclassid are set separately, so the caller must keep the name matching the id.
    ''' </summary>
    Public WriteOnly Property nclass() As string
        Set(ByVal Value As string)
            _nclass = Value
        End Set
    End Property
    Public WriteOnly Property nclassid() As Integer
        Set(ByVal Value As Integer)
            _nclassid = Value
        End Set
    End Property
    Public WriteOnly Property newstitle() As string
        Set(ByVal Value As string)
            _newstitle = Value
        End Set
    End Property
    Public WriteOnly Property newsimg() As string
        Set(ByVal Value As string)
            _newsimg = Value
        End Set
    End Property
    Public WriteOnly Property newstext() As string
        Set(ByVal Value As string)
            _newstext = Value
        End Set
    End Property
    ''' <summary>
    ''' _newstime stays DateTime.MinValue unless set.
    ''' </summary>
    Public WriteOnly Property newstime() As DateTime
        Set(ByVal Value As DateTime)
            _newstime = Value
        End Set
    End Property
    Public WriteOnly Property newswriter() As string
        Set(ByVal Value As string)
            _newswriter = Value
        End Set
    End Property
    Public WriteOnly Property newsfrom() As string
        Set(ByVal Value As string)
            _newsfrom = Value
        End Set
    End Property
    ''' <summary>
    ''' newshits is an Integer; a count above 2147483647 cannot be converted to it without
    ''' OverflowException.
    ''' </summary>
    Public WriteOnly Property newshits() As Integer
        Set(ByVal Value As Integer)
            _newshits = Value
        End Set
    End Property
    Public WriteOnly Property newsonoff() As Boolean
        Set(ByVal Value As Boolean)
            _newsonoff = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _nclass As String
    Private _nclassid As Integer
    Private _newstitle As String
    Private _newsimg As String
    Private _newstext As String
    Private _newstime As DateTime
    Private _newswriter As String
    Private _newsfrom As String
    Private _newshits As Integer
    Private _newsonoff As Boolean
#End Region

End Class
#End Region

End Namespace
