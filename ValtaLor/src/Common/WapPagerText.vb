' A mobile Panel that carries what a WAP reading page shows for one chapter. This covers the book,
' volume and chapter titles, the chapter ID and content, the current page, the page size, a link
' base and the neighbouring URLs, plus labels for page and chapter navigation. Each value comes in
' through a write-only property. As an INamingContainer, the panel keeps its child IDs apart from
' those of other controls.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.MobileControls
Namespace Common
Public Class WapPagerText
    Inherits Panel
    Implements INamingContainer
    Private _Bookid As Int32 = 0
    Private _BookTitle As String = ""
    Private _VolumeTitle As String = ""
    ''' <summary>
    ''' Chapter IDs are Int64, wider than the Int32 book ID.
    ''' </summary>
    Private _ChapterID As Int64 = 0
    Private _ChapterTitle As String = ""
    Private _ChapterContent As String = ""
    Private _ChapterCurrent As Int32 = 1
    Private _ChapterRecordCount As Int32 = 1
    ''' <summary>
    ''' The page size defaults to 800, and the PageSize setter accepts any Int32, including zero.
    ''' </summary>
    Private _PageSize As Int32 = 800
    Private _Href As String = ""
    Private _PrevPageUrl As String = ""
    Private _NextPageUrl As String = ""

    ''' <summary>
    ''' Despite the Chapter prefix, 上页 and 下页 mean "previous page" and "next page". The chapter
    ''' labels 上章 and 下章 ("previous chapter" and "next chapter") sit in _PrevPageText and
    ''' _NextPageText.
    ''' </summary>
    Private _ChapterPrevText As String = "上页"
    Private _ChapterNextText As String = "下页"
    ''' <summary>
    ''' String.Format with 3 and 9 gives (3/9).
    ''' </summary>
    Private _PageCountText As String = "({0}/{1})"
    Private _PrevPageText As String = "上章"
    Private _NextPageText As String = "下章"
    ''' <summary>
    ''' Appends pid to a base link with &amp;: String.Format with "read.aspx?id=5" and 2 gives
    ''' read.aspx?id=5&amp;pid=2.
    ''' </summary>
    Private _UrlLink As String = "{0}&pid={1}"
    Public WriteOnly Property Bookid() As Int32
        Set(ByVal Value As Int32)
            _Bookid = Value
        End Set
    End Property
    Public WriteOnly Property BookTitle() As String
        Set(ByVal Value As String)
            _BookTitle = Value
        End Set
    End Property
    Public WriteOnly Property VolumeTitle() As String
        Set(ByVal Value As String)
            _VolumeTitle = Value
        End Set
    End Property
    Public WriteOnly Property ChapterID() As Int64
        Set(ByVal Value As Int64)
            _ChapterID = Value
        End Set
    End Property
    Public WriteOnly Property ChapterTitle() As String
        Set(ByVal Value As String)
            _ChapterTitle = Value
        End Set
    End Property
    Public WriteOnly Property ChapterContent() As String
        Set(ByVal Value As String)
            _ChapterContent = Value
        End Set
    End Property
    Public WriteOnly Property ChapterCurrent() As Int32
        Set(ByVal Value As Int32)
            _ChapterCurrent = Value
        End Set
    End Property
    Public WriteOnly Property Href() As String
        Set(ByVal Value As String)
            _Href = Value
        End Set
    End Property
    Public WriteOnly Property PageSize() As Int32
        Set(ByVal Value As Int32)
            _PageSize = Value
        End Set
    End Property
    Public WriteOnly Property NextPageUrl() As String
        Set(ByVal Value As String)
            _NextPageUrl = Value
        End Set
    End Property
    Public WriteOnly Property PrevPageUrl() As String
        Set(ByVal Value As String)
            _PrevPageUrl = Value
        End Set
    End Property
End Class
End Namespace
