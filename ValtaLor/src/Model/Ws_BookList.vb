' Holds the full set of values for one book listing through write-only setters. Each setter copies
' its argument into a private field, and no getter or validation exists. The values cover
' classification pairs, text fields, hit and recommendation counters, six period timestamps,
' status flags, latest-update and latest-VIP-update triples, and corpus links. Fields are
' independent, so setting one never changes another.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookList

#Region " 变量定义 "
        ''' <summary>
        ''' id is Integer, the same type as the bookid fields in the chapter, comment, attachment
        ''' and volume classes, so a value copied from here fits them without narrowing.
        ''' </summary>
        Private _id As Integer
        ''' <summary>
        ''' Each id-and-name pair (tclassid/tclass, nclassid/nclass, Specialid/Specialtitle) is
        ''' stored separately. Nothing keeps a pair consistent.
        ''' </summary>
        Private _tclassid As Integer
        Private _tclass As String
        ''' <summary>
        ''' nclassid is Integer here but Long in Ws_BookChapter, so moving a value from that class
        ''' to this one narrows it.
        ''' </summary>
        Private _nclassid As Integer
        Private _nclass As String
        Private _Specialid As Integer
        Private _Specialtitle As String
        Private _booktitle As String
        Private _bookwriter As String
        Private _booksum As String
        Private _booklen As Long
        ''' <summary>
        ''' The recommendation counters mix widths. bookrecom and bookmrecom are Long, while
        ''' bookzrecom and bookdrecom are Integer, so a count above 2,147,483,647 fits the first two
        ''' but overflows the last two on conversion.
        ''' </summary>
        Private _bookrecom As Long
        Private _bookmrecom As Long
        Private _bookzrecom As Integer
        Private _bookdrecom As Integer
        ''' <summary>
        ''' The hit counters follow the same split as the recommendation counters: bookhits and
        ''' bookmhits are Long, and bookzhits and bookdhits are Integer.
        ''' </summary>
        Private _bookhits As Long
        Private _bookmhits As Long
        Private _bookzhits As Integer
        Private _bookdhits As Integer
        ''' <summary>
        ''' An unset bookaddtime keeps the Date default of year 1, midnight.
        ''' </summary>
        Private _bookaddtime As Date
        Private _bookrole As String
        ''' <summary>
        ''' bookstate is Int16, with a range of -32,768 to 32,767. Passing 40000 through CShort
        ''' throws OverflowException.
        ''' </summary>
        Private _bookstate As Int16
        ''' <summary>
        ''' bookvip starts False, as do bookonoff, booksf and bookyc, until their setters pass True.
        ''' </summary>
        Private _bookvip As Boolean
        Private _bookimg As String
        Private _booksave As Long
        Private _bookonoff As Boolean
        Private _bookhtml As String
        ''' <summary>
        ''' The six period timestamps (month, weekday and day for hits, and month, week and day for
        ''' recommendations) are separate fields. Each defaults to year 1, midnight, and none is
        ''' derived from another.
        ''' </summary>
        Private _monthhitstime As Date
        Private _weekdayhitstime As Date
        Private _dayhitstime As Date
        Private _monthrecomtime As Date
        Private _weekrecomtime As Date
        Private _dayrecomtime As Date
        Private _booksf As Boolean
        ''' <summary>
        ''' booksq is Int16, so it holds -32,768 to 32,767, the same as bookstate.
        ''' </summary>
        Private _booksq As Int16
        Private _bookyc As Boolean
        ''' <summary>
        ''' The latest-update triple (id Long, title String, time Date) is set field by field, so a
        ''' caller that sets only the id leaves the title Nothing and the time at the Date default.
        ''' </summary>
        Private _bookupdateid As Long
        Private _bookupdatetitle As String
        Private _bookupdatetime As Date
        ''' <summary>
        ''' The VIP update triple uses the same Long, String and Date layout as the regular update
        ''' triple and is equally independent.
        ''' </summary>
        Private _bookvipupdateid As Long
        Private _bookvipupdatetitle As String
        Private _bookvipupdatetime As Date
        ''' <summary>
        ''' corpusid is Int32, matching Ws_AuthorCorpusClass's Integer corpusid, while corpusnid is
        ''' Int64.
        ''' </summary>
        Private _corpusid As Int32
        Private _corpustitle As String
        Private _corpusnid As Int64
        Private _bookpy As String
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property tclassid() As Integer
            Set(ByVal Value As Integer)
                _tclassid = Value
            End Set
        End Property
        Public WriteOnly Property tclass() As String
            Set(ByVal Value As String)
                _tclass = Value
            End Set
        End Property
        Public WriteOnly Property nclassid() As Integer
            Set(ByVal Value As Integer)
                _nclassid = Value
            End Set
        End Property
        Public WriteOnly Property nclass() As String
            Set(ByVal Value As String)
                _nclass = Value
            End Set
        End Property
        Public WriteOnly Property Specialid() As Integer
            Set(ByVal Value As Integer)
                _Specialid = Value
            End Set
        End Property
        Public WriteOnly Property Specialtitle() As String
            Set(ByVal Value As String)
                _Specialtitle = Value
            End Set
        End Property
        Public WriteOnly Property booktitle() As String
            Set(ByVal Value As String)
                _booktitle = Value
            End Set
        End Property
        Public WriteOnly Property bookwriter() As String
            Set(ByVal Value As String)
                _bookwriter = Value
            End Set
        End Property
        Public WriteOnly Property booksum() As String
            Set(ByVal Value As String)
                _booksum = Value
            End Set
        End Property
        Public WriteOnly Property booklen() As Long
            Set(ByVal Value As Long)
                _booklen = Value
            End Set
        End Property
        Public WriteOnly Property bookrecom() As Long
            Set(ByVal Value As Long)
                _bookrecom = Value
            End Set
        End Property
        Public WriteOnly Property bookmrecom() As Long
            Set(ByVal Value As Long)
                _bookmrecom = Value
            End Set
        End Property
        Public WriteOnly Property bookzrecom() As Integer
            Set(ByVal Value As Integer)
                _bookzrecom = Value
            End Set
        End Property
        Public WriteOnly Property bookdrecom() As Integer
            Set(ByVal Value As Integer)
                _bookdrecom = Value
            End Set
        End Property
        Public WriteOnly Property bookhits() As Long
            Set(ByVal Value As Long)
                _bookhits = Value
            End Set
        End Property
        Public WriteOnly Property bookmhits() As Long
            Set(ByVal Value As Long)
                _bookmhits = Value
            End Set
        End Property
        Public WriteOnly Property bookzhits() As Integer
            Set(ByVal Value As Integer)
                _bookzhits = Value
            End Set
        End Property
        Public WriteOnly Property bookdhits() As Integer
            Set(ByVal Value As Integer)
                _bookdhits = Value
            End Set
        End Property
        Public WriteOnly Property bookaddtime() As Date
            Set(ByVal Value As Date)
                _bookaddtime = Value
            End Set
        End Property
        Public WriteOnly Property bookrole() As String
            Set(ByVal Value As String)
                _bookrole = Value
            End Set
        End Property
        ''' <summary>
        ''' The Int16 parameter means an Integer argument is narrowed with an overflow check under
        ''' Option Strict Off, and rejected at compile time under Option Strict On.
        ''' </summary>
        Public WriteOnly Property bookstate() As Int16
            Set(ByVal Value As Int16)
                _bookstate = Value
            End Set
        End Property
        Public WriteOnly Property bookvip() As Boolean
            Set(ByVal Value As Boolean)
                _bookvip = Value
            End Set
        End Property
        Public WriteOnly Property bookimg() As String
            Set(ByVal Value As String)
                _bookimg = Value
            End Set
        End Property
        Public WriteOnly Property booksave() As Long
            Set(ByVal Value As Long)
                _booksave = Value
            End Set
        End Property
        Public WriteOnly Property bookonoff() As Boolean
            Set(ByVal Value As Boolean)
                _bookonoff = Value
            End Set
        End Property
        Public WriteOnly Property bookhtml() As String
            Set(ByVal Value As String)
                _bookhtml = Value
            End Set
        End Property
        Public WriteOnly Property monthhitstime() As Date
            Set(ByVal Value As Date)
                _monthhitstime = Value
            End Set
        End Property
        Public WriteOnly Property weekdayhitstime() As Date
            Set(ByVal Value As Date)
                _weekdayhitstime = Value
            End Set
        End Property
        Public WriteOnly Property dayhitstime() As Date
            Set(ByVal Value As Date)
                _dayhitstime = Value
            End Set
        End Property
        Public WriteOnly Property monthrecomtime() As Date
            Set(ByVal Value As Date)
                _monthrecomtime = Value
            End Set
        End Property
        Public WriteOnly Property weekrecomtime() As Date
            Set(ByVal Value As Date)
                _weekrecomtime = Value
            End Set
        End Property
        Public WriteOnly Property dayrecomtime() As Date
            Set(ByVal Value As Date)
                _dayrecomtime = Value
            End Set
        End Property
        Public WriteOnly Property booksf() As Boolean
            Set(ByVal Value As Boolean)
                _booksf = Value
            End Set
        End Property
        Public WriteOnly Property booksq() As Int16
            Set(ByVal Value As Int16)
                _booksq = Value
            End Set
        End Property
        Public WriteOnly Property bookyc() As Boolean
            Set(ByVal Value As Boolean)
                _bookyc = Value
            End Set
        End Property
        Public WriteOnly Property bookupdateid() As Long
            Set(ByVal Value As Long)
                _bookupdateid = Value
            End Set
        End Property
        Public WriteOnly Property bookupdatetitle() As String
            Set(ByVal Value As String)
                _bookupdatetitle = Value
            End Set
        End Property
        Public WriteOnly Property bookupdatetime() As Date
            Set(ByVal Value As Date)
                _bookupdatetime = Value
            End Set
        End Property
        Public WriteOnly Property bookvipupdateid() As Long
            Set(ByVal Value As Long)
                _bookvipupdateid = Value
            End Set
        End Property
        Public WriteOnly Property bookvipupdatetitle() As String
            Set(ByVal Value As String)
                _bookvipupdatetitle = Value
            End Set
        End Property
        Public WriteOnly Property bookvipupdatetime() As Date
            Set(ByVal Value As Date)
                _bookvipupdatetime = Value
            End Set
        End Property
        Public WriteOnly Property corpusid() As Int32
            Set(ByVal Value As Int32)
                _corpusid = Value
            End Set
        End Property
        Public WriteOnly Property corpustitle() As String
            Set(ByVal Value As String)
                _corpustitle = Value
            End Set
        End Property
        ''' <summary>
        ''' The Int64 setter accepts any Long without narrowing.
        ''' </summary>
        Public WriteOnly Property corpusnid() As Int64
            Set(ByVal Value As Int64)
                _corpusnid = Value
            End Set
        End Property
        Public WriteOnly Property bookpy() As String
            Set(ByVal Value As String)
                _bookpy = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
