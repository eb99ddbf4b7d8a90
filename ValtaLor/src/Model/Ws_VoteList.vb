' Holds one vote record tied to a bookid and booktitle, with a votetitle, a votetclass flag, two
' times (votetime and voteovertime) and a voteonoff flag, all set through setter-only properties
' after InfaceValtaLor.Startup has run once.
Namespace Model

#Region "Ws_NetSql.Ws_VoteList"
''' <summary>
''' Ws_NetSql.Ws_VoteList
''' </summary>
Public Class Ws_VoteList
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property bookid() As Integer
        Set(ByVal Value As Integer)
            _bookid = Value
        End Set
    End Property
    Public WriteOnly Property booktitle() As string
        Set(ByVal Value As string)
            _booktitle = Value
        End Set
    End Property
    Public WriteOnly Property votetitle() As string
        Set(ByVal Value As string)
            _votetitle = Value
        End Set
    End Property
    ''' <summary>
    ''' votetclass and voteonoff both default to False.
    ''' </summary>
    Public WriteOnly Property votetclass() As Boolean
        Set(ByVal Value As Boolean)
            _votetclass = Value
        End Set
    End Property
    Public WriteOnly Property votetime() As DateTime
        Set(ByVal Value As DateTime)
            _votetime = Value
        End Set
    End Property
    ''' <summary>
    ''' voteovertime is not compared with votetime; an earlier voteovertime is stored without error.
    ''' </summary>
    Public WriteOnly Property voteovertime() As DateTime
        Set(ByVal Value As DateTime)
            _voteovertime = Value
        End Set
    End Property
    Public WriteOnly Property voteonoff() As Boolean
        Set(ByVal Value As Boolean)
            _voteonoff = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs once, before first use; a failure in Startup leaves Ws_VoteList throwing
    ''' TypeInitializationException on every later use.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _bookid As Integer
    Private _booktitle As String
    Private _votetitle As String
    Private _votetclass As Boolean
    Private _votetime As DateTime
    Private _voteovertime As DateTime
    Private _voteonoff As Boolean
#End Region

End Class
#End Region

End Namespace
