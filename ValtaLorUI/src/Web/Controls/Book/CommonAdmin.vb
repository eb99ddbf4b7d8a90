' Declares the Web user controls and pages of the Web.Controls.Book, Web.Controls.Author,
' Web.Controls.Ads, Author and Admin namespaces. They mostly hold state fields and server-control
' references, with little request logic of their own. Every class has a shared constructor that
' calls InfaceValtaLor.Startup. That call therefore runs the first time each class is touched,
' once per class per application domain, before any instance or shared member of that class is
' used. The list controls take a La through a write-only List property that replaces a default
' instance. The pages declare WithEvents fields for their server controls, many of them also
' create a public PageInation object, and a few wire Page_Load to the Load event in their
' constructors. Namespace blocks that repeat the same name merge into one namespace.
Imports Microsoft.VisualBasic
Imports ValtaLor.Common.Extension
Imports System.Web
Imports System.Security.Cryptography
Imports ValtaLor.Providers
Imports ValtaLor.Provider
Imports ValtaLor.Common.Enum
Imports ValtaLor.Model
Namespace Web.Controls.Book
''' <summary>
''' Like every list control below, it takes one La from the caller and offers no getter, so only
''' code inside this class can read the value that was set.
''' </summary>
Public Class TopUpdateVip
Inherits BaseControl
''' <summary>
''' Created with each control instance, so _List is not Nothing when List is never set; it becomes
''' Nothing only if a caller assigns Nothing.
''' </summary>
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
' Replaces the current La wholesale; the earlier instance, default or not, is dropped and nothing
' is merged, so setting List twice keeps only the second value.
_List = value
End Set
End Property
''' <summary>
''' Runs once for TopUpdateVip, when the class is first used, and before any instance constructor.
''' If InfaceValtaLor.Startup throws here, the class cannot be used for the rest of the application
''' domain, because every later use raises TypeInitializationException.
''' </summary>
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopUpdate
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
''' <summary>
''' Each class has its own shared constructor, so using several of these controls in one request
''' calls InfaceValtaLor.Startup once per class, not once in total.
''' </summary>
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopTicket
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopSq
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopSort
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopSave
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopReComm
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopPk
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
''' <summary>
''' Same default-La and write-only List arrangement as the other Top controls, with its own one-time
''' Startup call.
''' </summary>
Public Class TopRankCalvanor
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopRank
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopNew
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopHit
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopClass
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
''' <summary>
''' Recommendation control built on the same pattern; a caller must set List before rendering if the
''' default empty La is not wanted.
''' </summary>
Public Class ReCommTclass
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class ReCommList
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class ReCommImg
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Web.Controls.Author
''' <summary>
''' Author-side list control with the same shape as the book controls: a fresh La per instance,
''' replaced through List.
''' </summary>
Public Class TopNewAu
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopList
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
Public Class TopComment
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Web.Controls.Author
''' <summary>
''' Carries a message text and a success flag as public fields; until code sets them, MegList is
''' String.Empty and Sucess is False, so the default state reads as no message and not successful.
''' </summary>
Public Class RegtersMeg
Inherits BaseControl
Public MegList As String = String.Empty
Public Sucess As Boolean = False
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Web.Controls.Author
Public Class ListAll
Inherits BaseControl
''' <summary>
''' Pager created with each control instance; as a public field it can be reconfigured or replaced
''' outright by other code.
''' </summary>
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Web.Controls.Author
Public Class CommentSend
Inherits BaseControl
''' <summary>
''' Stays 0 until AuthorID is set, because an Int64 field starts at zero.
''' </summary>
Private _AuthorID As Int64
Public WriteOnly Property AuthorID() As Int64
Set(ByVal Value As Int64)
_AuthorID = Value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Web.Controls.Ads
''' <summary>
''' Ad control that follows the same default-La and write-only List pattern as the book and author
''' list controls.
''' </summary>
Public Class Tou
Inherits BaseControl
Private _List As New La
Public WriteOnly Property List() As La
Set(ByVal value As La)
_List = value
End Set
End Property
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class UpLoad
Inherits BasePageAuthor
''' <summary>
''' Declared WithEvents so handlers in this class can attach to the hidden input's events with
''' Handles clauses; the field is Nothing until the page framework assigns the matching server
''' control.
''' </summary>
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class UpLoadMutil
Inherits BasePageAuthor
Protected WithEvents WsEdit As System.Web.UI.WebControls.Button
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

#Region "上传附件"
Private Sub HigherMode(ByVal SavePath As String)
End Sub
#End Region
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class MeSum
Inherits BasePageAuthor
''' <summary>
''' WithEvents lets a handler bind to this Common.WsButton's events through a Handles clause instead
''' of AddHandler.
''' </summary>
Protected WithEvents WsEdit As Common.WsButton
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
''' <summary>
''' Derives from BasePage rather than BasePageAuthor, as LoginErr and Login also do, unlike the
''' other pages in the Author namespace.
''' </summary>
Public Class Logout
Inherits BasePage

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class LoginErr
Inherits BasePage
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class Login
Inherits BasePage

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class IndexLeftLoad
Inherits BasePageAuthor
''' <summary>
''' Server TextBox reference; its Text arrives with each postback and is read from this field.
''' </summary>
Protected WithEvents code As System.Web.UI.WebControls.TextBox
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class IndexLeft
Inherits BasePageAuthor
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class Index
Inherits BasePageAuthor

#Region " Web 窗体设计器生成的代码 "

Public Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
End Sub
#End Region

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class EssayMeTemp
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
''' <summary>
''' Created with each page instance, so pager state from one request is not carried into the next.
''' </summary>
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class EssayMeList
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
    Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class EssayMeComment
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class EssayMeAdd
Inherits BasePageAuthor
''' <summary>
''' Holds 0 until code assigns an essay ID; being public, it can be reached from outside the class.
''' </summary>
Public EssayID As Int64 = 0
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEssayOnOff As System.Web.UI.HtmlControls.HtmlInputHidden

#Region "获取文章附件类表"
''' <summary>
''' The AjaxPro attribute lets client script call this instance method. The essay ID passes
''' unchanged to Admin.EssayShared.GetFile, and that string is returned as it is; for example, a
''' call with 0 sends 0 straight through.
''' </summary>
<AjaxPro.AjaxMethod()> _
Public Function GetEssayAttachments(ByVal essayid As Int64) As String
Return Admin.EssayShared.GetFile(essayid)
End Function
#End Region

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Partial Public Class EssayExecute
Inherits BasePageAuthor
''' <summary>
''' Attaches Page_Load to the Load event at construction, because Page_Load has no Handles clause;
''' ASP.NET builds a new page object per request, so the handler is attached once per request, and
''' removing this line leaves Page_Load never called.
''' </summary>
Public Sub New()
AddHandler Load, AddressOf Page_Load
End Sub
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
End Sub
End Class
End Namespace
Namespace Author
Partial Public Class BookMakeHtml
Inherits BasePageAuthor
''' <summary>
''' Same wiring as EssayExecute; the shared constructor has already run by the time this instance
''' constructor adds the Load handler.
''' </summary>
Public Sub New()
AddHandler Load, AddressOf Page_Load
End Sub
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
End Sub
End Class
End Namespace
Namespace Author
Partial Public Class BookMakeEbook
Inherits BasePageAuthor

#Region " Web 窗体设计器生成的代码 "

''' <summary>
''' The constructor sits inside the designer region but is ordinary code; it must keep the
''' AddHandler line for Page_Load to run.
''' </summary>
Public Sub New()
AddHandler Load, AddressOf Page_Load
End Sub
#End Region

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
End Sub
End Class
End Namespace
Namespace Author
Partial Public Class BookExecute
Inherits BasePageAuthor

#Region " Web 窗体设计器生成的代码 "

''' <summary>
''' Wires Load to Page_Load for each new instance, as the other partial Author pages do.
''' </summary>
Public Sub New()
AddHandler Load, AddressOf Page_Load
End Sub
#End Region

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
End Sub
End Class
End Namespace
Namespace Author
Public Class BookVoteText
Inherits BasePageAuthor
Protected WithEvents WsDel As Common.WsButton
''' <summary>
''' Starts as an empty DataTable with no columns or rows, so reading it before it is filled yields
''' no rows rather than a null reference.
''' </summary>
Public Dt As New DataTable
Protected WithEvents edits As System.Web.UI.WebControls.Panel
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookVoteList
Inherits BasePageAuthor
''' <summary>
''' Server ListBox reference; with WithEvents, its events can be handled through Handles clauses in
''' this class.
''' </summary>
Protected WithEvents BookIDs As System.Web.UI.WebControls.ListBox
Protected WithEvents WsDel As Common.WsButton
Protected WithEvents searchs As System.Web.UI.WebControls.Panel
Protected WithEvents WsSearch As Common.WsButton
''' <summary>
''' Hidden input whose Value is posted back with the form, so it carries state from one request to
''' the next as text.
''' </summary>
Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookVolumeList
Inherits BasePageAuthor
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Public PageInation As New PageInation
''' <summary>
''' A new Ws_BookList is created with each page instance alongside the pager, so neither field is
''' Nothing on first use.
''' </summary>
Public Books As New Ws_BookList
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookListVip
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookList
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookComment
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookChapterListTemp
Inherits BasePageAuthor

''' <summary>
''' Each chapter-list page owns its own pager and Ws_BookList, created when the page object is
''' built.
''' </summary>
Public PageInation As New PageInation
Public Books As New Ws_BookList
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookChapterListVip
Inherits BasePageAuthor
Public PageInation As New PageInation
Public Books As New Ws_BookList
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookChapterList
Inherits BasePageAuthor

Public PageInation As New PageInation
Public Books As New Ws_BookList
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookChapter
Inherits BasePageAuthor

#Region " Web 窗体设计器生成的代码 "
Protected WithEvents WsEdit As Common.WsButton
#End Region
Public Books As New Ws_BookList
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookApplyList
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BookApply
Inherits BasePageAuthor
Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class Book
Inherits BasePageAuthor
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
 ''' <summary>
 ''' Held as Int32, unlike the Int64 IDs on the other pages, so it cannot hold a book ID above
 ''' 2,147,483,647; it reads 0 until set.
 ''' </summary>
 Public BookID As Int32 = 0
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BalanceVipList
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BalanceVipListByChapters
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Author
Public Class BalanceVipListByAll
Inherits BasePageAuthor
Protected WithEvents WsSearch As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
''' <summary>
''' Admin page that holds one M instance and a pager, each created fresh with the page object.
''' </summary>
Public Class Xs520WbShow
Inherits BasePageAdmin
Public M As New Ws_Wb
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class Xs520WbList
Inherits BasePageAdmin
''' <summary>
''' Five separate WsButton fields, each declared WithEvents, so each button can have its own
''' handler.
''' </summary>
Protected WithEvents WsDel As Common.WsButton
Protected WithEvents WsCheck As Common.WsButton
Protected WithEvents WsReCheck As Common.WsButton
Protected WithEvents WsJCheck As Common.WsButton
Protected WithEvents WsJReCheck As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class Xs520Wb
Inherits BasePageAdmin
Public PageInation As New PageInation
Protected WithEvents WsDel As Common.WsButton
Protected WithEvents WsCheck As Common.WsButton
Protected WithEvents WsReCheck As Common.WsButton
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
''' <summary>
''' Derives from BasePageAdmin, as every class in the Admin namespace here does.
''' </summary>
Public Class UserPassChang
Inherits BasePageAdmin
Protected WithEvents WsEdit As Common.WsButton

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserPassAuthorChang
Inherits BasePageAdmin
Protected WithEvents WsEdit As Common.WsButton

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserPassAllChang
Inherits BasePageAdmin
Protected WithEvents WsEdit As Common.WsButton

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserPassAdminChang
Inherits BasePageAdmin
Protected WithEvents WsEdit As Common.WsButton

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Partial Public Class UserLotSendSave
Inherits BasePageAdmin
''' <summary>
''' Without this AddHandler, the Load event would never reach Page_Load, since the handler is not
''' declared with Handles.
''' </summary>
Public Sub New()
AddHandler Load, AddressOf Page_Load
End Sub
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserLotSend
Inherits BasePageAdmin

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserAuthor
Inherits BasePageAdmin
''' <summary>
''' Defaults to 0 until set; being public, it can be set or read from outside the class.
''' </summary>
Public UserID As Int64 = 0
''' <summary>
''' Common.PassSecurity control held WithEvents, so its events can be bound with Handles clauses in
''' this class.
''' </summary>
Protected WithEvents PassSecurity As Common.PassSecurity
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserAll
Inherits BasePageAdmin
Public UserID As Int64 = 0
Protected WithEvents PassSecurity As Common.PassSecurity
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserAdmin
Inherits BasePageAdmin
Public UserID As Int64 = 0
Protected WithEvents PassSecurity As Common.PassSecurity
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class User
Inherits BasePageAdmin
Protected WithEvents WsEdit As Common.WsButton
Public UserID As Int64 = 0
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserListAuthor
Inherits BasePageAdmin
Protected WithEvents WsSearch As Common.WsButton
''' <summary>
''' Second WsButton beside WsSearch; with both declared WithEvents, each can be given a different
''' handler.
''' </summary>
Protected WithEvents WsMoveGroup As Common.WsButton

Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserListAll
Inherits BasePageAdmin
Protected WithEvents WsSearch As Common.WsButton
Protected WithEvents WsMoveGroup As Common.WsButton

Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserListAdmin
Inherits BasePageAdmin
Protected WithEvents WsSearch As Common.WsButton
Protected WithEvents WsMoveGroup As Common.WsButton
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class UserList
Inherits BasePageAdmin
Protected WithEvents WsSearch As Common.WsButton
Protected WithEvents WsMoveGroup As Common.WsButton

Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Partial Public Class UserExecute
Inherits BasePageAdmin

''' <summary>
''' Attaches the Load handler when each request builds the page; the shared Startup call has already
''' completed before this runs.
''' </summary>
Public Sub New()
AddHandler Load, AddressOf Page_Load
End Sub
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
End Sub
End Class
End Namespace
Namespace Admin
Public Class StationAction
Inherits BasePageAdmin

#Region " Web 窗体设计器生成的代码 "
''' <summary>
''' Server DropDownList reference; the selected item posts back with the form and is read through
''' this field.
''' </summary>
Protected WithEvents dataid As System.Web.UI.WebControls.DropDownList
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
#End Region

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class Station
Inherits BasePageAdmin
Public PageInation As New PageInation
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class PowerDataList
Inherits BasePageAdmin
Public PageInation As New PageInation

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class PowerDataEssay
Inherits BasePageAdmin
''' <summary>
''' Four Button fields declared WithEvents, so each can carry its own Click handler.
''' </summary>
Protected WithEvents LtR As System.Web.UI.WebControls.Button
Protected WithEvents LtRAll As System.Web.UI.WebControls.Button
Protected WithEvents RtL As System.Web.UI.WebControls.Button
Protected WithEvents RtLAll As System.Web.UI.WebControls.Button
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class PowerDataBook
Inherits BasePageAdmin
''' <summary>
''' ListBox reference declared WithEvents, so its events can be handled through Handles clauses.
''' </summary>
Protected WithEvents YesSelect As System.Web.UI.WebControls.ListBox
Protected WithEvents LtR As System.Web.UI.WebControls.Button
Protected WithEvents LtRAll As System.Web.UI.WebControls.Button
Protected WithEvents RtL As System.Web.UI.WebControls.Button
Protected WithEvents RtLAll As System.Web.UI.WebControls.Button
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class PowerData
Inherits BasePageAdmin
Protected WithEvents WsEdit As Common.WsButton
''' <summary>
''' Hidden input whose posted Value carries state between requests for this page.
''' </summary>
Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
Namespace Admin
Public Class PartRun
Inherits BasePageAdmin
''' <summary>
''' Same four-button arrangement as PowerDataEssay and PowerDataBook, each Button declared
''' WithEvents.
''' </summary>
Protected WithEvents LtR As System.Web.UI.WebControls.Button
Protected WithEvents LtRAll As System.Web.UI.WebControls.Button
Protected WithEvents RtL As System.Web.UI.WebControls.Button
Protected WithEvents RtLAll As System.Web.UI.WebControls.Button
Protected WithEvents WsEdit As Common.WsButton
Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

''' <summary>
''' Last of the one-time Startup calls; like the others, it runs before PartRun's first instance is
''' constructed.
''' </summary>
Shared Sub New()
InfaceValtaLor.Startup()
End Sub
End Class
End Namespace
