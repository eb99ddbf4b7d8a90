' Holds book-related site settings as plain stored values, grouped by name prefix (Html, Auto,
' Chm, Txt, Jar, Umd, MoneyDown, Vip, VipTicket). Each setter copies its argument into a private
' field with no checking or conversion, and each field keeps its initializer or type default until
' it is assigned. Nearly every property is write-only, so a caller can fill an instance but
' reading one of those properties back does not compile; VipTicketMin and VipTicketGain are the
' only members with a getter. No member links one setting to another, so the order in which
' callers assign them does not matter.
Namespace Model
Public Class BookInfo
    ''' <summary>
    ''' This Short setting, like every Short setting below, accepts only -32768 to 32767. Under
    ''' Visual Basic's default overflow checking, narrowing a wider value such as 40000 on the way
    ''' in raises an OverflowException at the caller instead of wrapping, while 300 is stored as is.
    ''' </summary>
    Public WriteOnly Property BookClassLevel() As Short
        Set(ByVal value As Short)
            _BookClassLevel = value
        End Set
    End Property
    Private _BookClassLevel As Short
    Public WriteOnly Property BookWarFile() As Boolean
        Set(ByVal value As Boolean)
            _BookWarFile = value
        End Set
    End Property
    Private _BookWarFile As Boolean
    ''' <summary>
    ''' String settings without an initializer, like this one, stay Nothing until they are set. The
    ''' setter stores Nothing, an empty string or any other text unchanged, with no trimming, slash
    ''' handling or path normalisation.
    ''' </summary>
    Public WriteOnly Property BookWarPath() As String
        Set(ByVal value As String)
            _BookWarPath = value
        End Set
    End Property
    Private _BookWarPath As String
    Public WriteOnly Property BookWarPathClass() As Short
        Set(ByVal value As Short)
            _BookWarPathClass = value
        End Set
    End Property
    Private _BookWarPathClass As Short
    ''' <summary>
    ''' Each Boolean switch here is independent: leaving BookHtml False does not clear or ignore the
    ''' BookHtml path, extension or name settings that follow, which are stored regardless.
    ''' </summary>
    Public WriteOnly Property BookHtml() As Boolean
        Set(ByVal value As Boolean)
            _BookHtml = value
        End Set
    End Property
    Private _BookHtml As Boolean
    Public WriteOnly Property BookHtmlExtName() As String
        Set(ByVal value As String)
            _BookHtmlExtName = value
        End Set
    End Property
    Private _BookHtmlExtName As String
    Public WriteOnly Property BookHtmlPath() As String
        Set(ByVal value As String)
            _BookHtmlPath = value
        End Set
    End Property
    Private _BookHtmlPath As String
    Public WriteOnly Property BookHtmlPathClass() As Short
        Set(ByVal value As Short)
            _BookHtmlPathClass = value
        End Set
    End Property
    Private _BookHtmlPathClass As Short
    Public WriteOnly Property BookHtmlNclassName() As String
        Set(ByVal value As String)
            _BookHtmlNclassName = value
        End Set
    End Property
    Private _BookHtmlNclassName As String
    Public WriteOnly Property BookHtmlIndexName() As String
        Set(ByVal value As String)
            _BookHtmlIndexName = value
        End Set
    End Property
    Private _BookHtmlIndexName As String
    Public WriteOnly Property BookHtmlWriteTxt() As Boolean
        Set(ByVal value As Boolean)
            _BookHtmlWriteTxt = value
        End Set
    End Property
    Private _BookHtmlWriteTxt As Boolean
    Public WriteOnly Property BookHtmlWriteJs() As Boolean
        Set(ByVal value As Boolean)
            _BookHtmlWriteJs = value
        End Set
    End Property
    ''' <summary>
    ''' The explicit False repeats the Boolean default, so an instance starts in the same state with
    ''' or without the initializer.
    ''' </summary>
    Private _BookHtmlWriteJs As Boolean = False
    Public WriteOnly Property BookHtmlWriteJsDomain() As String
        Set(ByVal value As String)
            _BookHtmlWriteJsDomain = value
        End Set
    End Property
    ''' <summary>
    ''' Starts with a non-empty domain literal, unlike the other strings in this class, so this
    ''' field is Nothing only if a caller assigns Nothing.
    ''' </summary>
    Private _BookHtmlWriteJsDomain As String = "http://www.abc.com"
    Public WriteOnly Property BookAutoHtml() As Boolean
        Set(ByVal value As Boolean)
            _BookAutoHtml = value
        End Set
    End Property
    Private _BookAutoHtml As Boolean
    Public WriteOnly Property BookAutoBook() As Boolean
        Set(ByVal value As Boolean)
            _BookAutoBook = value
        End Set
    End Property
    Private _BookAutoBook As Boolean
    Public WriteOnly Property BookAutoChapter() As Boolean
        Set(ByVal value As Boolean)
            _BookAutoChapter = value
        End Set
    End Property
    Private _BookAutoChapter As Boolean
    Public WriteOnly Property BookAutoIndex() As Boolean
        Set(ByVal value As Boolean)
            _BookAutoIndex = value
        End Set
    End Property
    Private _BookAutoIndex As Boolean
    Public WriteOnly Property BookAutoCopy() As Boolean
        Set(ByVal value As Boolean)
            _BookAutoCopy = value
        End Set
    End Property
    Private _BookAutoCopy As Boolean
    ''' <summary>
    ''' Accepts any Integer, including 0 or negative counts; no range is enforced before storing.
    ''' </summary>
    Public WriteOnly Property BookVolumeRow() As Integer
        Set(ByVal value As Integer)
            _BookVolumeRow = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 4, so a fresh instance holds 4 here until BookVolumeRow is assigned.
    ''' </summary>
    Private _BookVolumeRow As Integer = 4
    Public WriteOnly Property BookAutoSearch() As Boolean
        Set(ByVal value As Boolean)
            _BookAutoSearch = value
        End Set
    End Property
    Private _BookAutoSearch As Boolean
    Public WriteOnly Property BookOffChapter() As Boolean
        Set(ByVal value As Boolean)
            _BookOffChapter = value
        End Set
    End Property
    Private _BookOffChapter As Boolean
    Public WriteOnly Property BookApplyNum() As Integer
        Set(ByVal value As Integer)
            _BookApplyNum = value
        End Set
    End Property
    ''' <summary>
    ''' The explicit 0 equals the Integer default, so the initializer does not change the starting
    ''' value.
    ''' </summary>
    Private _BookApplyNum As Integer = 0
    Public WriteOnly Property BookChm() As Boolean
        Set(ByVal value As Boolean)
            _BookChm = value
        End Set
    End Property
    Private _BookChm As Boolean
    ''' <summary>
    ''' BookChmClass and BookChmPathClass are separate Short fields; setting one leaves the other at
    ''' 0.
    ''' </summary>
    Public WriteOnly Property BookChmClass() As Short
        Set(ByVal value As Short)
            _BookChmClass = value
        End Set
    End Property
    Private _BookChmClass As Short
    Public WriteOnly Property BookChmPathClass() As Short
        Set(ByVal value As Short)
            _BookChmPathClass = value
        End Set
    End Property
    Private _BookChmPathClass As Short
    Public WriteOnly Property BookTxt() As Boolean
        Set(ByVal value As Boolean)
            _BookTxt = value
        End Set
    End Property
    Private _BookTxt As Boolean
    Public WriteOnly Property BookTxtPathClass() As Short
        Set(ByVal value As Short)
            _BookTxtPathClass = value
        End Set
    End Property
    Private _BookTxtPathClass As Short
    Public WriteOnly Property BookTxtMakeClass() As Short
        Set(ByVal value As Short)
            _BookTxtMakeClass = value
        End Set
    End Property
    ''' <summary>
    ''' The 0 initializer matches the Short default, so it has no effect on a new instance.
    ''' </summary>
    Private _BookTxtMakeClass As Short = 0

    ''' <summary>
    ''' The Jar group mirrors the Chm and Txt groups with its own switch, path and path-class
    ''' fields, so no value is shared between formats.
    ''' </summary>
    Public WriteOnly Property BookJar() As Boolean
        Set(ByVal value As Boolean)
            _BookJar = value
        End Set
    End Property
    Private _BookJar As Boolean
    Public WriteOnly Property BookJarPathClass() As Short
        Set(ByVal value As Short)
            _BookJarPathClass = value
        End Set
    End Property
    Private _BookJarPathClass As Short
    Public WriteOnly Property BookChmPath() As String
        Set(ByVal value As String)
            _BookChmPath = value
        End Set
    End Property
    Private _BookChmPath As String
    Public WriteOnly Property BookTxtPath() As String
        Set(ByVal value As String)
            _BookTxtPath = value
        End Set
    End Property
    Private _BookTxtPath As String
    Public WriteOnly Property BookJarPath() As String
        Set(ByVal value As String)
            _BookJarPath = value
        End Set
    End Property
    Private _BookJarPath As String
    Public WriteOnly Property BookUmd() As Boolean
        Set(ByVal value As Boolean)
            _BookUmd = value
        End Set
    End Property
    Private _BookUmd As Boolean
    Public WriteOnly Property BookUmdPath() As String
        Set(ByVal value As String)
            _BookUmdPath = value
        End Set
    End Property
    Private _BookUmdPath As String
    Public WriteOnly Property BookUmdPathClass() As Short
        Set(ByVal value As Short)
            _BookUmdPathClass = value
        End Set
    End Property
    Private _BookUmdPathClass As Short

    Public WriteOnly Property BookUmdImgAuto() As Boolean
        Set(ByVal value As Boolean)
            _BookUmdImgAuto = value
        End Set
    End Property
    ''' <summary>
    ''' Explicit False, the same as the type default.
    ''' </summary>
    Private _BookUmdImgAuto As Boolean = False
    Public WriteOnly Property BookUmdImgPath() As String
        Set(ByVal value As String)
            _BookUmdImgPath = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to a root-relative image path; assigning BookUmdImgPath replaces it outright rather
    ''' than combining it with this value.
    ''' </summary>
    Private _BookUmdImgPath As String = "/Images/noimg.gif"
    ''' <summary>
    ''' The four MoneyDown settings are independent Short fields, one per format suffix; setting
    ''' BookMoneyDownUmd to 5 leaves the Chm, Txt and Jar amounts at 0.
    ''' </summary>
    Public WriteOnly Property BookMoneyDownUmd() As Short
        Set(ByVal value As Short)
            _BookMoneyDownUmd = value
        End Set
    End Property
    Private _BookMoneyDownUmd As Short
    Public WriteOnly Property BookMoneyDownChm() As Short
        Set(ByVal value As Short)
            _BookMoneyDownChm = value
        End Set
    End Property
    Private _BookMoneyDownChm As Short
    Public WriteOnly Property BookMoneyDownTxt() As Short
        Set(ByVal value As Short)
            _BookMoneyDownTxt = value
        End Set
    End Property
    Private _BookMoneyDownTxt As Short
    Public WriteOnly Property BookMoneyDownJar() As Short
        Set(ByVal value As Short)
            _BookMoneyDownJar = value
        End Set
    End Property
    Private _BookMoneyDownJar As Short
    Public WriteOnly Property BookVipFont() As String
        Set(ByVal value As String)
            _BookVipFont = value
        End Set
    End Property
    Private _BookVipFont As String
    ''' <summary>
    ''' Short, so a size above 32767 cannot be stored; 0 is accepted as is.
    ''' </summary>
    Public WriteOnly Property BookVipFontSize() As Short
        Set(ByVal value As Short)
            _BookVipFontSize = value
        End Set
    End Property
    Private _BookVipFontSize As Short
    Public WriteOnly Property BookVipWaterMark() As Boolean
        Set(ByVal value As Boolean)
            _BookVipWaterMark = value
        End Set
    End Property
    Private _BookVipWaterMark As Boolean
    Public WriteOnly Property BookVipWaterMarkPath() As String
        Set(ByVal value As String)
            _BookVipWaterMarkPath = value
        End Set
    End Property
    Private _BookVipWaterMarkPath As String
    Public WriteOnly Property BookVipWaterMarkSize() As Short
        Set(ByVal value As Short)
            _BookVipWaterMarkSize = value
        End Set
    End Property
    Private _BookVipWaterMarkSize As Short
    Public WriteOnly Property BookVipTextInfo() As String
        Set(ByVal value As String)
            _BookVipTextInfo = value
        End Set
    End Property
    ''' <summary>
    ''' Initialised to an empty string rather than left Nothing, so before assignment it differs
    ''' from the other Vip strings, which are Nothing.
    ''' </summary>
    Private _BookVipTextInfo As String = ""

    '**************************************
    '会员点卷
    '*************************************

    Public Property VipTicketMin() As Integer
        Get
            ' Read-write, unlike the settings above: the getter returns exactly the stored value,
            ' which is 400 on a fresh instance until another value is assigned.
            Return _VipTicketMin
        End Get
        Set(ByVal value As Integer)
            _VipTicketMin = value
        End Set
    End Property
    Private _VipTicketMin As Integer = 400
    ''' <summary>
    ''' 消费点卷1元相当于用户所得点卷
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property VipTicketGain() As Integer
        Get
            ' Returns the stored rate, 1000 on a fresh instance. Nothing here ties it to
            ' VipTicketMin, so either can be changed alone and no ratio between them is kept.
            Return _VipTicketGain
        End Get
        Set(ByVal value As Integer)
            _VipTicketGain = value
        End Set
    End Property
    Private _VipTicketGain As Integer = 1000
    ''' <summary>
    ''' vip点卷一次性购书本数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property VipTicketBookMax() As Integer
        Set(ByVal value As Integer)
            ' Write-only like most settings; any Integer is stored, including 0 or a negative
            ' count.
            _VipTicketBookMax = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 4 until VipTicketBookMax is assigned.
    ''' </summary>
    Private _VipTicketBookMax As Integer = 4
    ''' <summary>
    ''' VIP包本卷
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public WriteOnly Property VipTicketBookBuy() As Integer
        Set(ByVal value As Integer)
            _VipTicketBookBuy = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 100 until VipTicketBookBuy is assigned.
    ''' </summary>
    Private _VipTicketBookBuy As Integer = 100

    ''' <summary>
    ''' VipTicketHortation (default 1) and VipTicketHortationNum (default 10) are separate Integer
    ''' fields, and no code here keeps any relation between them.
    ''' </summary>
    Public WriteOnly Property VipTicketHortation() As Integer
        Set(ByVal value As Integer)
            _VipTicketHortation = value
        End Set
    End Property
    Private _VipTicketHortation As Integer = 1
    Public WriteOnly Property VipTicketHortationNum() As Integer
        Set(ByVal value As Integer)
            _VipTicketHortationNum = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to 10; a value set through VipTicketHortationNum replaces it with no range check.
    ''' </summary>
    Private _VipTicketHortationNum As Integer = 10
End Class
End Namespace
