' Holds Integer counts grouped by name prefix (Book, Vip, Ebook, Essay, Author, Corpus, News,
' User), each written through a write-only property into its own field. Setters store any Integer,
' including 0 or negatives, without clamping, and reading one of these properties back does not
' compile. Every field starts at 0 except _EssayCom, which starts at 50.
Namespace Model
Public Class ShowNumInfo
    ''' <summary>
    ''' The value is stored exactly as given; assigning 0 leaves the field at its starting value.
    ''' </summary>
    Public WriteOnly Property BookList() As Integer
        Set(ByVal value As Integer)
            _BookList = value
        End Set
    End Property
    Private _BookList As Integer
    Public WriteOnly Property BookTj() As Integer
        Set(ByVal value As Integer)
            _BookTj = value
        End Set
    End Property
    Private _BookTj As Integer
    Public WriteOnly Property BookTransmit() As Integer
        Set(ByVal value As Integer)
            _BookTransmit = value
        End Set
    End Property
    Private _BookTransmit As Integer
    Public WriteOnly Property BookOriginal() As Integer
        Set(ByVal value As Integer)
            _BookOriginal = value
        End Set
    End Property
    Private _BookOriginal As Integer
    Public WriteOnly Property BookOver() As Integer
        Set(ByVal value As Integer)
            _BookOver = value
        End Set
    End Property
    Private _BookOver As Integer
    Public WriteOnly Property BookTopOver() As Integer
        Set(ByVal value As Integer)
            _BookTopOver = value
        End Set
    End Property
    Private _BookTopOver As Integer
    Public WriteOnly Property BookFirst() As Integer
        Set(ByVal value As Integer)
            _BookFirst = value
        End Set
    End Property
    Private _BookFirst As Integer
    ''' <summary>
    ''' BookTop and BookTopOver are distinct fields, so setting BookTop to 10 leaves BookTopOver at
    ''' 0.
    ''' </summary>
    Public WriteOnly Property BookTop() As Integer
        Set(ByVal value As Integer)
            _BookTop = value
        End Set
    End Property
    Private _BookTop As Integer
    Public WriteOnly Property BookSearch() As Integer
        Set(ByVal value As Integer)
            _BookSearch = value
        End Set
    End Property
    Private _BookSearch As Integer
    Public WriteOnly Property BookCom() As Integer
        Set(ByVal value As Integer)
            _BookCom = value
        End Set
    End Property
    Private _BookCom As Integer

    ''' <summary>
    ''' The Vip group works like the Book group: each value is independent, so setting VipIndex to
    ''' 20 leaves VipFree and VipMyBuy at 0.
    ''' </summary>
    Public WriteOnly Property VipIndex() As Integer
        Set(ByVal value As Integer)
            _VipIndex = value
        End Set
    End Property
    Private _VipIndex As Integer
    Public WriteOnly Property VipFree() As Integer
        Set(ByVal value As Integer)
            _VipFree = value
        End Set
    End Property
    Private _VipFree As Integer
    Public WriteOnly Property VipMyBuy() As Integer
        Set(ByVal value As Integer)
            _VipMyBuy = value
        End Set
    End Property
    Private _VipMyBuy As Integer
    ''' <summary>
    ''' EbookIndex has no link to VipIndex or any Book count; it is stored on its own.
    ''' </summary>
    Public WriteOnly Property EbookIndex() As Integer
        Set(ByVal value As Integer)
            _EbookIndex = value
        End Set
    End Property
    Private _EbookIndex As Integer

    ''' <summary>
    ''' The Essay group keeps its own counts; nothing copies BookTj into EssayTj or BookTop into
    ''' EssayTop.
    ''' </summary>
    Public WriteOnly Property EssayClass() As Integer
        Set(ByVal value As Integer)
            _EssayClass = value
        End Set
    End Property
    Private _EssayClass As Integer
    Public WriteOnly Property EssayTj() As Integer
        Set(ByVal value As Integer)
            _EssayTj = value
        End Set
    End Property
    Private _EssayTj As Integer
    Public WriteOnly Property EssayTop() As Integer
        Set(ByVal value As Integer)
            _EssayTop = value
        End Set
    End Property
    Private _EssayTop As Integer
    Public WriteOnly Property EssayCom() As Integer
        Set(ByVal value As Integer)
            _EssayCom = value
        End Set
    End Property
    ''' <summary>
    ''' This is the only initialised field in the class. A new instance holds 50 here until EssayCom
    ''' is set, while every other count is 0.
    ''' </summary>
    Private _EssayCom As Integer = 50

    Public WriteOnly Property AuthorList() As Integer
        Set(ByVal value As Integer)
            _AuthorList = value
        End Set
    End Property
    Private _AuthorList As Integer

    ''' <summary>
    ''' CorpusEssay and CorpusList are separate Integers with no relation enforced between them.
    ''' </summary>
    Public WriteOnly Property CorpusEssay() As Integer
        Set(ByVal value As Integer)
            _CorpusEssay = value
        End Set
    End Property
    Private _CorpusEssay As Integer
    Public WriteOnly Property CorpusList() As Integer
        Set(ByVal value As Integer)
            _CorpusList = value
        End Set
    End Property
    Private _CorpusList As Integer

    Public WriteOnly Property NewsList() As Integer
        Set(ByVal value As Integer)
            _NewsList = value
        End Set
    End Property
    Private _NewsList As Integer

    Public WriteOnly Property UserMeg() As Integer
        Set(ByVal value As Integer)
            _UserMeg = value
        End Set
    End Property
    Private _UserMeg As Integer

    ''' <summary>
    ''' UserBookList is independent of BookList; assigning one does not change the other.
    ''' </summary>
    Public WriteOnly Property UserBookList() As Integer
        Set(ByVal value As Integer)
            _UserBookList = value
        End Set
    End Property
    Private _UserBookList As Integer
End Class
End Namespace
