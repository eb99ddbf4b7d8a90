' Stores one vote entry with id, voteid, a title, a count and a color string through setter-only
' properties, after InfaceValtaLor.Startup has run once.
Namespace Model

#Region "Ws_NetSql.Ws_VoteText"
''' <summary>
''' Ws_NetSql.Ws_VoteText
''' </summary>
Public Class Ws_VoteText
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property voteid() As Integer
        Set(ByVal Value As Integer)
            _voteid = Value
        End Set
    End Property
    Public WriteOnly Property votetexttitle() As string
        Set(ByVal Value As string)
            _votetexttitle = Value
        End Set
    End Property
    ''' <summary>
    ''' votetextcount is stored as given; nothing here increments it, and it starts at 0.
    ''' </summary>
    Public WriteOnly Property votetextcount() As Integer
        Set(ByVal Value As Integer)
            _votetextcount = Value
        End Set
    End Property
    ''' <summary>
    ''' votetextcolor is kept as a plain string, and its format is not checked.
    ''' </summary>
    Public WriteOnly Property votetextcolor() As string
        Set(ByVal Value As string)
            _votetextcolor = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _voteid As Integer
    Private _votetexttitle As String
    Private _votetextcount As Integer
    Private _votetextcolor As String
#End Region

End Class
#End Region

End Namespace
