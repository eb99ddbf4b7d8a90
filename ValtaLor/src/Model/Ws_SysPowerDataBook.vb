' Records a Long userid with an Integer bookid and a booktitle under an Integer id, all through
' setter-only properties, after InfaceValtaLor.Startup runs once.
Namespace Model
#Region "Ws_NetSql.Ws_SysPowerDataBook"
''' <summary>
''' Ws_NetSql.Ws_SysPowerDataBook
''' </summary>
Public Class Ws_SysPowerDataBook
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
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
    ''' <summary>
    ''' booktitle is kept apart from bookid; nothing here checks that they match, and duplicate
    ''' pairs are not detected.
    ''' </summary>
    Public WriteOnly Property booktitle() As string
        Set(ByVal Value As string)
            _booktitle = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _userid As Long
    Private _bookid As Integer
    Private _booktitle As String
#End Region

End Class
#End Region
End Namespace
