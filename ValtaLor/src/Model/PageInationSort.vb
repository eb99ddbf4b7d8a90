' Carries the settings for a paged query that also takes sort-related strings: the tables, a sort
' name, a sort table, the sorts, the fields, a filter and a group string, plus the page size, page
' index and two flags. Every member is a write-only property over a private field. Nothing is
' validated or combined when it is assigned.
Namespace Model
    Public Class PageInationSort
        Sub New()
        End Sub
        Public WriteOnly Property Tables() As String
            Set(ByVal Value As String)
                _Tables = Value
            End Set
        End Property
        ''' <summary>
        ''' _Tables, _SortName, _SortTable and _Sorts are plain strings with no initializer, so each
        ''' is Nothing until its setter runs.
        ''' </summary>
        Private _Tables As String
        Public WriteOnly Property SortName() As String
            Set(ByVal Value As String)
                _SortName = Value
            End Set
        End Property
        Private _SortName As String
        Public WriteOnly Property SortTable() As String
            Set(ByVal Value As String)
                _SortTable = Value
            End Set
        End Property
        Private _SortTable As String
        Public WriteOnly Property Sorts() As String
            Set(ByVal Value As String)
                _Sorts = Value
            End Set
        End Property
        Private _Sorts As String


        Public WriteOnly Property PageSize() As Integer
            Set(ByVal Value As Integer)
                _PageSize = Value
            End Set
        End Property
        ''' <summary>
        ''' _PageSize and _PageIndex start at 0, and their setters accept any Integer value.
        ''' </summary>
        Private _PageSize As Integer
        Public WriteOnly Property PageIndex() As Integer
            Set(ByVal Value As Integer)
                _PageIndex = Value
            End Set
        End Property
        Private _PageIndex As Integer
        ''' <summary>
        ''' TotalCount is Boolean, not a count, and starts False, the same as OrderType.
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
        ''' <summary>
        ''' Fields and Wheres take whatever string is assigned, including Nothing or an empty
        ''' string.
        ''' </summary>
        Public WriteOnly Property Fields() As String
            Set(ByVal Value As String)
                _Fields = Value
            End Set
        End Property
        Private _Fields As String
        Public WriteOnly Property Wheres() As String
            Set(ByVal Value As String)
                _Wheres = Value
            End Set
        End Property
        Private _Wheres As String

        ''' <summary>
        ''' Group adds one more free-form string. It has no default and stays Nothing until set.
        ''' </summary>
        Public WriteOnly Property Group() As String
            Set(ByVal Value As String)
                _Group = Value
            End Set
        End Property
        Private _Group As String
    End Class
End Namespace
