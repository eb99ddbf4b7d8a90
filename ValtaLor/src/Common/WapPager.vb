' A mobile Panel that holds the settings of a WAP pager. These cover the record count, page size,
' current page and page group, the link bases and template, and the texts for the first, last,
' previous, next and page-count links. Every setting has a write-only setter. As an
' INamingContainer, the pager prefixes its child control IDs with its own ID, so two pagers on one
' page keep distinct IDs.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.MobileControls

Namespace Common
Public Class WapPager
    Inherits Panel
    Implements INamingContainer
#Region "wap分页属性"
    ''' <summary>
    ''' Both prompt texts default to empty strings, so they add nothing unless a caller sets them.
    ''' </summary>
    Dim _FirstPromptText As String = ""
    Dim _LastPromptText As String = ""
    ''' <summary>
    ''' A one-placeholder template padded with spaces: String.Format with 3 gives " 3 ".
    ''' </summary>
    Dim _PageNumText As String = " {0} "
    ''' <summary>
    ''' The record count, page and group all default to 1 rather than 0 when the caller sets
    ''' nothing.
    ''' </summary>
    Dim _RecordCount As Integer = 1
    Dim _CurrentPage As Integer = 1
    Dim _CurrentPageGroup As Integer = 1
    ''' <summary>
    ''' Ten records per page and four entries per group by default. The setters store any value,
    ''' including 0 or negative numbers, without checks.
    ''' </summary>
    Dim _PageSize As Integer = 10
    Dim _PageGroupSize As Integer = 4
    ''' <summary>
    ''' The previous and next labels default to &lt;&lt; and &gt;&gt;, and IsViewPrevNextPage
    ''' defaults to True.
    ''' </summary>
    Dim _PrevPageText As String = "<<"
    Dim _NextPageText As String = ">>"
    Dim _IsViewPrevNextPage As Boolean = True
    ''' <summary>
    ''' 首页 means "first page" and keeps a trailing space; 末页 below means "last page".
    ''' </summary>
    Dim _FirstPageText As String = "首页 "
    Dim _IsViewFirstPage As Boolean = True
    Dim _LastPageText As String = "末页"
    Dim _IsViewLastPage As Boolean = True
    ''' <summary>
    ''' Two placeholders around a slash, followed by 页 ("page"): String.Format with 2 and 7 gives
    ''' (2/7页).
    ''' </summary>
    Dim _AllPageCountText As String = "({0}/{1}页)"
    Dim _IsViewAllPageCount As Boolean = True
    ''' <summary>
    ''' Both link bases start empty until Href or ParaHref is set.
    ''' </summary>
    Dim _Href As String = ""
    Dim _ParaHref As String = ""
    ''' <summary>
    ''' Joins a base link, a group number and a page number with &amp;. For example, String.Format
    ''' with "list.aspx?id=3", 2 and 5 gives
    ''' list.aspx?id=3&amp;CurrentPageGroup=2&amp;CurrentPage=5, so the base needs its own "?" for
    ''' the result to carry a query string.
    ''' </summary>
    Dim _UrlLink As String = "{0}&CurrentPageGroup={1}&CurrentPage={2}"
#End Region

#Region "分页元素属性 可设置到元素"

    Public WriteOnly Property ParaHref() As String
        Set(ByVal Value As String)
            _ParaHref = Value
        End Set
    End Property
    Public WriteOnly Property AllPageCountText() As String
        Set(ByVal Value As String)
            _AllPageCountText = Value
        End Set
    End Property
    Public WriteOnly Property CurrentPage() As Int32
        Set(ByVal Value As Int32)
            _CurrentPage = Value
        End Set
    End Property
    Public WriteOnly Property CurrentPageGroup() As Int32
        Set(ByVal Value As Int32)
            _CurrentPageGroup = Value
        End Set
    End Property
    Public WriteOnly Property FirstPageText() As String
        Set(ByVal Value As String)
            _FirstPageText = Value
        End Set
    End Property
    Public WriteOnly Property FirstPromptText() As String
        Set(ByVal Value As String)
            _FirstPromptText = Value
        End Set
    End Property
    Public WriteOnly Property Href() As String
        Set(ByVal Value As String)
            _Href = Value
        End Set
    End Property
    Public WriteOnly Property IsViewAllPageCount() As Boolean
        Set(ByVal Value As Boolean)
            _IsViewAllPageCount = Value
        End Set
    End Property
    Public WriteOnly Property IsViewFirstPage() As Boolean
        Set(ByVal Value As Boolean)
            _IsViewFirstPage = Value
        End Set
    End Property
    Public WriteOnly Property IsViewLastPage() As Boolean
        Set(ByVal Value As Boolean)
            _IsViewLastPage = Value
        End Set
    End Property
    Public WriteOnly Property IsViewPrevNextPage() As Boolean
        Set(ByVal Value As Boolean)
            _IsViewPrevNextPage = Value
        End Set
    End Property
    Public WriteOnly Property LastPageText() As String
        Set(ByVal Value As String)
            _LastPageText = Value
        End Set
    End Property
    Public WriteOnly Property LastPromptText() As String
        Set(ByVal Value As String)
            _LastPromptText = Value
        End Set
    End Property
    Public WriteOnly Property NextPageText() As String
        Set(ByVal Value As String)
            _NextPageText = Value
        End Set
    End Property
    Public WriteOnly Property PageGroupSize() As Integer
        Set(ByVal Value As Integer)
            _PageGroupSize = Value
        End Set
    End Property
    Public WriteOnly Property PageNumText() As String
        Set(ByVal Value As String)
            _PageNumText = Value
        End Set
    End Property
    Public WriteOnly Property PageSize() As Integer
        Set(ByVal Value As Integer)
            _PageSize = Value
        End Set
    End Property
    Public WriteOnly Property PrevPageText() As String
        Set(ByVal Value As String)
            _PrevPageText = Value
        End Set
    End Property
    Public WriteOnly Property RecordCount() As Integer
        Set(ByVal Value As Integer)
            _RecordCount = Value
        End Set
    End Property
#End Region

End Class
End Namespace
