' Carries the settings for one paged query: a table name, the fields to fetch, the ordering
' fields, a filter string, the page size and index, and two flags. Each property only stores its
' value in a private field. No string is checked, trimmed or joined here, so the text assigned is
' kept exactly as given.
Namespace Model
    Public Class PageInation
        Sub New()
        End Sub
        Public WriteOnly Property TableName() As String
            Set(ByVal Value As String)
                _TableName = Value
            End Set
        End Property
        Private _TableName As String
        Public WriteOnly Property GetFields() As String
            Set(ByVal Value As String)
                _GetFields = Value
            End Set
        End Property
        Private _GetFields As String
        Public WriteOnly Property OrderFields() As String
            Set(ByVal Value As String)
                _OrderFields = Value
            End Set
        End Property
        Private _OrderFields As String
        Public WriteOnly Property PageSize() As Integer
            Set(ByVal Value As Integer)
                _PageSize = Value
            End Set
        End Property
        ''' <summary>
        ''' PageSize and PageIndex have no initializer and stay 0 until set. The setters accept any
        ''' Integer, including negatives.
        ''' </summary>
        Private _PageSize As Integer
        Public WriteOnly Property PageIndex() As Integer
            Set(ByVal Value As Integer)
                _PageIndex = Value
            End Set
        End Property
        Private _PageIndex As Integer
        ''' <summary>
        ''' TotalCount is a Boolean flag rather than a number. Like OrderType, it starts False.
        ''' </summary>
        Public WriteOnly Property TotalCount() As Boolean
            Set(ByVal Value As Boolean)
                _TotalCount = Value
            End Set
        End Property
        Private _TotalCount As Boolean
        Public WriteOnly Property OrderType() As Boolean
            Set(ByVal Value As Boolean)
                _OrderType = Value
            End Set
        End Property
        Private _OrderType As Boolean
        Public WriteOnly Property Wheres() As String
            Set(ByVal Value As String)
                _Wheres = Value
            End Set
        End Property
        Private _Wheres As String
    End Class
End Namespace
