' Holds one record with a Long id and userid, an Integer bookid with booktitle, a Long booktextid
' with booktexttitle, an Integer booktextbuymoney and a booktextbuytime. Values arrive through
' setter-only properties and are stored unchanged; InfaceValtaLor.Startup runs once before first
' use.
Namespace Model
#Region "Ws_NetSql.Ws_UserBookBuy"
''' <summary>
''' Ws_NetSql.Ws_UserBookBuy
''' </summary>
Public Class Ws_UserBookBuy
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property userid() As long
        Set(ByVal Value As long)
            _userid = Value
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
    Public WriteOnly Property booktextid() As long
        Set(ByVal Value As long)
            _booktextid = Value
        End Set
    End Property
    Public WriteOnly Property booktexttitle() As string
        Set(ByVal Value As string)
            _booktexttitle = Value
        End Set
    End Property
    ''' <summary>
    ''' booktextbuymoney is an Integer; zero and negative amounts are stored as given, with no range
    ''' check.
    ''' </summary>
    Public WriteOnly Property booktextbuymoney() As Integer
        Set(ByVal Value As Integer)
            _booktextbuymoney = Value
        End Set
    End Property
    ''' <summary>
    ''' _booktextbuytime stays DateTime.MinValue until set.
    ''' </summary>
    Public WriteOnly Property booktextbuytime() As DateTime
        Set(ByVal Value As DateTime)
            _booktextbuytime = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _userid As Long
    Private _bookid As Integer
    Private _booktitle As String
    Private _booktextid As Long
    Private _booktexttitle As String
    Private _booktextbuymoney As Integer
    Private _booktextbuytime As DateTime
#End Region

End Class
#End Region
End Namespace
