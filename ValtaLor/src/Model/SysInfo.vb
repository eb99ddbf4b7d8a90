' Holds site-wide settings grouped by name prefix (Site, Home, Validate, Cookies, Skin, Url,
' Check, Hide, UpLoad, Down, ReMark, Index) as fields set through properties. Most properties are
' write-only. HomeUrl, RootFolder, UrlReWrite, AspxRewriteUrlLast, IndexMake, IndexName and
' IndexMakeTime read back their stored values, ForgetPassClass always reads as 1, and SoftName,
' SoftVersion and SoftUpdateTime are read-only. Setters store values without validation, so each
' field holds its initializer or type default until assigned, and no setter updates any other
' field.
Namespace Model
Public Class SysInfo
    ''' <summary>
    ''' Starts False, like every Boolean here without an initializer; SiteOffText is stored
    ''' separately and stays Nothing until set.
    ''' </summary>
    Public WriteOnly Property SiteOn() As Boolean
        Set(ByVal value As Boolean)
            _SiteOn = value
        End Set
    End Property
    Private _SiteOn As Boolean
    Public WriteOnly Property SiteOffText() As String
        Set(ByVal value As String)
            _SiteOffText = value
        End Set
    End Property
    Private _SiteOffText As String
    ''' <summary>
    ''' 主页标题
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property HomeTitle() As String
        Set(ByVal value As String)
            _HomeTitle = value
        End Set
    End Property
    Private _HomeTitle As String
    ''' <summary>
    ''' 主页地址
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HomeUrl() As String
        Get
            ' Returns exactly what was last assigned, or Nothing before any assignment; no scheme
            ' or trailing slash is added.
            Return _HomeUrl
        End Get
        Set(ByVal value As String)
            _HomeUrl = value
        End Set
    End Property
    Private _HomeUrl As String
    ''' <summary>
    ''' 管理员邮箱
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property HomeMail() As String
        Set(ByVal value As String)
            _HomeMail = value
        End Set
    End Property
    Private _HomeMail As String
    Public WriteOnly Property HomeLogo() As String
        Set(ByVal value As String)
            _HomeLogo = value
        End Set
    End Property
    Private _HomeLogo As String
    ''' <summary>
    ''' 搜索关键字
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property HomeKeyWords() As String
        Set(ByVal value As String)
            _HomeKeyWords = value
        End Set
    End Property
    Private _HomeKeyWords As String
    ''' <summary>
    ''' 首页信息简介
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property HomeDescription() As String
        Set(ByVal value As String)
            _HomeDescription = value
        End Set
    End Property
    Private _HomeDescription As String
    ''' <summary>
    ''' 站点版权信息
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property HomeCopyRight() As String
        Set(ByVal value As String)
            _HomeCopyRight = value
        End Set
    End Property
    Private _HomeCopyRight As String
    ''' <summary>
    ''' 首页提示信息
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property HomePageText() As String
        Set(ByVal value As String)
            _HomePageText = value
        End Set
    End Property
    Private _HomePageText As String
    ''' <summary>
    ''' Independent Boolean, False on a fresh instance.
    ''' </summary>
    Public WriteOnly Property HomeExpires() As Boolean
        Set(ByVal value As Boolean)
            _HomeExpires = value
        End Set
    End Property
    Private _HomeExpires As Boolean

    ''' <summary>
    ''' 系统管理文件夹
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property AdminPath() As String
        Set(ByVal value As String)
            _AdminPath = value
        End Set
    End Property
    Private _AdminPath As String
    Public WriteOnly Property DebugCompatible() As Boolean
        Set(ByVal value As Boolean)
            _DebugCompatible = value
        End Set
    End Property
    Private _DebugCompatible As Boolean
    ''' <summary>
    ''' Short, so only -32768 to 32767 fits; PassClass and ForgetPassClass are separate settings.
    ''' </summary>
    Public WriteOnly Property PassClass() As Short
        Set(ByVal value As Short)
            _PassClass = value
        End Set
    End Property
    Private _PassClass As Short
    Public Property ForgetPassClass() As Short
        Get
            ' Returns the literal 1, not _ForgetPassClass, so a read gives 1 both on a fresh
            ' instance and after any assignment.
            Return 1
        End Get
        Set(ByVal value As Short)
            ' The incoming value is ignored and 1 is stored. For example, after ForgetPassClass =
            ' 3 the field and the getter both give 1.
            _ForgetPassClass = 1
        End Set
    End Property
    Private _ForgetPassClass As Short

    ''' <summary>
    ''' The Validate switches are independent Booleans, each False until set; turning on
    ''' ValidateCodeReg has no effect on ValidateCodeLogin.
    ''' </summary>
    Public WriteOnly Property ValidateCodeReg() As Boolean
        Set(ByVal value As Boolean)
            _ValidateCodeReg = value
        End Set
    End Property
    Private _ValidateCodeReg As Boolean
    Public WriteOnly Property ValidateCodeLogin() As Boolean
        Set(ByVal value As Boolean)
            _ValidateCodeLogin = value
        End Set
    End Property
    Private _ValidateCodeLogin As Boolean
    ''' <summary>
    ''' 评论验证码
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property ValidateCodeReMark() As Boolean
        Set(ByVal value As Boolean)
            _ValidateCodeReMark = value
        End Set
    End Property
    Private _ValidateCodeReMark As Boolean
    ''' <summary>
    ''' 取回密码安全提问
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property ValidateCodeGetPass() As Boolean
        Set(ByVal value As Boolean)
            _ValidateCodeGetPass = value
        End Set
    End Property
    Private _ValidateCodeGetPass As Boolean
    ''' <summary>
    ''' Stored as one string exactly as given; no splitting or address parsing happens here.
    ''' </summary>
    Public WriteOnly Property KeepIp() As String
        Set(ByVal value As String)
            _KeepIp = value
        End Set
    End Property
    Private _KeepIp As String
    Public WriteOnly Property CookiesDesKey() As String
        Set(ByVal value As String)
            _CookiesDesKey = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as a fixed non-empty literal. The setter replaces it whole and accepts an empty
    ''' string or Nothing unchanged.
    ''' </summary>
    Private _CookiesDesKey As String = "Ws$Login$Key"
    ''' <summary>
    ''' CookiesDomainActive starts False and CookiesDomain starts as "."; the two are stored
    ''' independently, so setting the domain does not switch the flag on.
    ''' </summary>
    Public WriteOnly Property CookiesDomainActive() As Boolean
        Set(ByVal value As Boolean)
            _CookiesDomainActive = value
        End Set
    End Property
    Private _CookiesDomainActive As Boolean = False
    Public WriteOnly Property CookiesDomain() As String
        Set(ByVal value As String)
            _CookiesDomain = value
        End Set
    End Property
    Private _CookiesDomain As String = "."
    ''' <summary>
    ''' 根目录
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RootFolder() As String
        Get
            ' Returns the stored folder string, Nothing until assigned; no separator is appended
            ' or checked.
            Return _RootFolder
        End Get
        Set(ByVal value As String)
            _RootFolder = value
        End Set
    End Property
    Private _RootFolder As String
    Public WriteOnly Property AdsPath() As String
        Set(ByVal value As String)
            _AdsPath = value
        End Set
    End Property
    Private _AdsPath As String
    Public WriteOnly Property XmlPath() As String
        Set(ByVal value As String)
            _XmlPath = value
        End Set
    End Property
    Private _XmlPath As String
    ''' <summary>
    ''' SkinID starts at 0 and is not linked to SkinPath, so changing the ID does not update the
    ''' path.
    ''' </summary>
    Public WriteOnly Property SkinID() As Integer
        Set(ByVal value As Integer)
            _SkinID = value
        End Set
    End Property
    Private _SkinID As Integer

    Public WriteOnly Property SkinPath() As String
        Set(ByVal value As String)
            _SkinPath = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as a fixed root-relative folder path that ends in a slash; a value set through
    ''' SkinPath replaces it as given.
    ''' </summary>
    Private _SkinPath As String = "/Skin/Default/"
    Public WriteOnly Property PageNum() As Integer
        Set(ByVal value As Integer)
            _PageNum = value
        End Set
    End Property
    ''' <summary>
    ''' 0 until PageNum is set; the setter does not guard against 0 or negatives.
    ''' </summary>
    Private _PageNum As Integer

    Public WriteOnly Property Language() As Short
        Set(ByVal value As Short)
            _Language = value
        End Set
    End Property
    Private _Language As Short
    Public Property UrlReWrite() As Boolean
        Get
            ' Readable, unlike UrlReWriteExtName below; a fresh instance reports False.
            Return _UrlReWrite
        End Get
        Set(ByVal value As Boolean)
            _UrlReWrite = value
        End Set
    End Property
    Private _UrlReWrite As Boolean
    Public WriteOnly Property UrlReWriteExtName() As String
        Set(ByVal value As String)
            _UrlReWriteExtName = value
        End Set
    End Property
    Private _UrlReWriteExtName As String
    Public Property AspxRewriteUrlLast() As String
        Get
            ' Round-trips the stored string, giving Nothing until it is assigned.
            Return _AspxRewriteUrlLast
        End Get
        Set(ByVal value As String)
            _AspxRewriteUrlLast = value
        End Set
    End Property
    Private _AspxRewriteUrlLast As String
    Public WriteOnly Property CheckHtml() As Boolean
        Set(ByVal value As Boolean)
            _CheckHtml = value
        End Set
    End Property
    Private _CheckHtml As Boolean
    Public WriteOnly Property CheckUBB() As Boolean
        Set(ByVal value As Boolean)
            _CheckUBB = value
        End Set
    End Property
    Private _CheckUBB As Boolean
    Public WriteOnly Property CheckContent() As String
        Set(ByVal value As String)
            _CheckContent = value
        End Set
    End Property
    Private _CheckContent As String
    Public WriteOnly Property HideClass() As Short
        Set(ByVal value As Short)
            _HideClass = value
        End Set
    End Property
    Private _HideClass As Short
    Public WriteOnly Property HideWord() As String
        Set(ByVal value As String)
            _HideWord = value
        End Set
    End Property
    Private _HideWord As String
    ''' <summary>
    ''' Short, so the stored speed value is limited to -32768 to 32767.
    ''' </summary>
    Public WriteOnly Property MakeHtmlSpeed() As Short
        Set(ByVal value As Short)
            _MakeHtmlSpeed = value
        End Set
    End Property
    Private _MakeHtmlSpeed As Short
    Public WriteOnly Property FileExtName() As String
        Set(ByVal value As String)
            _FileExtName = value
        End Set
    End Property
    Private _FileExtName As String
    Public WriteOnly Property FileTransparent() As Boolean
        Set(ByVal value As Boolean)
            _FileTransparent = value
        End Set
    End Property
    Private _FileTransparent As Boolean
    Public WriteOnly Property UpLoadClass() As Boolean
        Set(ByVal value As Boolean)
            _UpLoadClass = value
        End Set
    End Property
    Private _UpLoadClass As Boolean
    Public WriteOnly Property UpLoadPreFix() As String
        Set(ByVal value As String)
            _UpLoadPreFix = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to "/" until UpLoadPreFix is assigned; an empty string is stored if given.
    ''' </summary>
    Private _UpLoadPreFix As String = "/"
    ''' <summary>
    ''' The UpLoad and Down groups mirror each other (WaterMark, WaterMarkText, WaterMarkSite, Path,
    ''' PathClass) but use separate fields, so upload settings never carry over to downloads.
    ''' </summary>
    Public WriteOnly Property UpLoadWaterMark() As Short
        Set(ByVal value As Short)
            _UpLoadWaterMark = value
        End Set
    End Property
    Private _UpLoadWaterMark As Short
    Public WriteOnly Property UpLoadWaterMarkText() As String
        Set(ByVal value As String)
            _UpLoadWaterMarkText = value
        End Set
    End Property
    Private _UpLoadWaterMarkText As String
    Public WriteOnly Property UpLoadWaterMarkSite() As Short
        Set(ByVal value As Short)
            _UpLoadWaterMarkSite = value
        End Set
    End Property
    Private _UpLoadWaterMarkSite As Short
    Public WriteOnly Property UpLoadPath() As String
        Set(ByVal value As String)
            _UpLoadPath = value
        End Set
    End Property
    Private _UpLoadPath As String
    Public WriteOnly Property UpLoadPathClass() As Short
        Set(ByVal value As Short)
            _UpLoadPathClass = value
        End Set
    End Property
    Private _UpLoadPathClass As Short
    Public WriteOnly Property DownClass() As Boolean
        Set(ByVal value As Boolean)
            _DownClass = value
        End Set
    End Property
    Private _DownClass As Boolean
    Public WriteOnly Property DownWaterMark() As Short
        Set(ByVal value As Short)
            _DownWaterMark = value
        End Set
    End Property
    Private _DownWaterMark As Short
    Public WriteOnly Property DownWaterMarkText() As String
        Set(ByVal value As String)
            _DownWaterMarkText = value
        End Set
    End Property
    Private _DownWaterMarkText As String
    Public WriteOnly Property DownWaterMarkSite() As Short
        Set(ByVal value As Short)
            _DownWaterMarkSite = value
        End Set
    End Property
    Private _DownWaterMarkSite As Short
    Public WriteOnly Property DownPath() As String
        Set(ByVal value As String)
            _DownPath = value
        End Set
    End Property
    Private _DownPath As String
    Public WriteOnly Property DownPathClass() As Short
        Set(ByVal value As Short)
            _DownPathClass = value
        End Set
    End Property
    Private _DownPathClass As Short
    Public WriteOnly Property ReMarkOnOff() As Boolean
        Set(ByVal value As Boolean)
            _ReMarkOnOff = value
        End Set
    End Property
    Private _ReMarkOnOff As Boolean
    Public WriteOnly Property ReMarkGuest() As Boolean
        Set(ByVal value As Boolean)
            _ReMarkGuest = value
        End Set
    End Property
    Private _ReMarkGuest As Boolean
    Public WriteOnly Property ReMarkAutoCheck() As Boolean
        Set(ByVal value As Boolean)
            _ReMarkAutoCheck = value
        End Set
    End Property
    Private _ReMarkAutoCheck As Boolean
    Public WriteOnly Property ReMarkCheckText() As String
        Set(ByVal value As String)
            _ReMarkCheckText = value
        End Set
    End Property
    Private _ReMarkCheckText As String
    ''' <summary>
    ''' The ReMark number settings are Shorts. A time, length or amount above 32767 cannot be
    ''' stored, and the setters accept 0 and negatives.
    ''' </summary>
    Public WriteOnly Property ReMarkCheckTime() As Short
        Set(ByVal value As Short)
            _ReMarkCheckTime = value
        End Set
    End Property
    Private _ReMarkCheckTime As Short
    Public WriteOnly Property ReMarkTextNum() As Short
        Set(ByVal value As Short)
            _ReMarkTextNum = value
        End Set
    End Property
    Private _ReMarkTextNum As Short
    Public WriteOnly Property ReMarkCheckMoney() As Short
        Set(ByVal value As Short)
            _ReMarkCheckMoney = value
        End Set
    End Property
    Private _ReMarkCheckMoney As Short
    Public WriteOnly Property ReMarkCache() As Boolean
        Set(ByVal value As Boolean)
            _ReMarkCache = value
        End Set
    End Property
    ''' <summary>
    ''' Explicit False, the same as the Boolean default.
    ''' </summary>
    Private _ReMarkCache As Boolean = False
    Private _SoftName As String
    Private _SoftVersion As String
    Public Property IndexMake() As Boolean
        Get
            ' Read-write; reports False on a fresh instance.
            Return _IndexMake
        End Get
        Set(ByVal value As Boolean)
            _IndexMake = value
        End Set
    End Property
    Private _IndexMake As Boolean = False


    Public Property IndexName() As String
        Get
            ' Returns the stored file name, which is Index.html until IndexName is assigned.
            Return _IndexName
        End Get
        Set(ByVal value As String)
            _IndexName = value
        End Set
    End Property
    Private _IndexName As String = "Index.html"


    Public Property IndexMakeTime() As Integer
        Get
            ' Read-write Integer starting at 20; any Integer is accepted, including 0.
            Return _IndexMakeTime
        End Get
        Set(ByVal value As Integer)
            _IndexMakeTime = value
        End Set
    End Property
    Private _IndexMakeTime As Integer = 20
    Public ReadOnly Property SoftName() As String
        Get
            ' Returns a fixed literal on every call; no assignment is possible because the
            ' property is ReadOnly.
            Return "奇文网络小说管理系统"
        End Get
    End Property
    Public ReadOnly Property SoftVersion() As String
        Get
            ' Also a fixed literal, returned unchanged on every read.
            Return "Ver 1.0 免费版"
        End Get
    End Property
    Public ReadOnly Property SoftUpdateTime() As String
        Get
            ' Reads BaseFixup.SoftUpdateTime on every access instead of caching it, so it reflects
            ' that shared member's value at the moment of the read.
            Return BaseFixup.SoftUpdateTime
        End Get
    End Property
End Class
End Namespace
