' Holds the numbers id, bookid, chapterid and ruleid with the strings getbookid and getchapterid.
' Each is written through a write-only property with no checking; numbers start at 0 and strings
' at Nothing.
Namespace Model
Public Class Ws_GetDataRuleChapter
    Private _id As Long
    Public WriteOnly Property id() As Long
        Set(ByVal value As Long)
            _id = value
        End Set
    End Property

    Private _bookid As Integer
    Public WriteOnly Property bookid() As Integer
        Set(ByVal value As Integer)
            _bookid = value
        End Set
    End Property

    ''' <summary>
    ''' chapterid is a Long like id, while bookid and ruleid are Integers, so a value above
    ''' 2147483647 fits only in the Long fields.
    ''' </summary>
    Private _chapterid As Long
    Public WriteOnly Property chapterid() As Long
        Set(ByVal value As Long)
            _chapterid = value
        End Set
    End Property
    Private _ruleid As Integer
    Public WriteOnly Property ruleid() As Integer
        Set(ByVal value As Integer)
            _ruleid = value
        End Set
    End Property
    Private _getbookid As String
    Public WriteOnly Property getbookid() As String
        Set(ByVal value As String)
            _getbookid = value
        End Set
    End Property

    Private _getchapterid As String
    Public WriteOnly Property getchapterid() As String
        Set(ByVal value As String)
            _getchapterid = value
        End Set
    End Property

End Class
End Namespace
