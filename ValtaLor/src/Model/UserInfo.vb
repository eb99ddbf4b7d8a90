' Holds two sets of site-wide settings as plain instance state. UserInfo keeps registration, mail,
' money and author options. UrlInfo keeps paired link templates for books, VIP reading, downloads,
' user pages, guestbook, essays, news, specials and corpus pages. Each value is set through a
' write-only property whose setter only assigns the matching private field, so nothing here
' validates, converts or reads back a value. Both classes call InfaceValtaLor.Startup from a
' shared constructor, which the runtime runs once per class before the first instance exists, so
' that call always comes before any setting is assigned.
Namespace Model

    ''' <summary>
    ''' Every member follows one pattern: a private field that starts at its type's default unless
    ''' initialized here, and a write-only property whose setter stores the value unchanged. Because
    ''' there are no getters and the fields are private, the values can be assigned from outside but
    ''' read only by code inside this class.
    ''' </summary>
    Public Class UserInfo
        ''' <summary>
        ''' Starts False, like every Boolean field here, so a fresh instance holds UserRegOnOff as
        ''' False until the setter runs.
        ''' </summary>
        Private _UserRegOnOff As Boolean
        Public WriteOnly Property UserRegOnOff() As Boolean
            Set(ByVal Value As Boolean)
                _UserRegOnOff = Value
            End Set
        End Property

        ''' <summary>
        ''' String fields such as this start as Nothing, not as an empty string. The setter also
        ''' accepts Nothing and stores it unchanged, so code that later uses the value must allow
        ''' for Nothing.
        ''' </summary>
        Private _UserRegOffText As String
        Public WriteOnly Property UserRegOffText() As String
            Set(ByVal Value As String)
                _UserRegOffText = Value
            End Set
        End Property

        Private _UserRegRead As String
        Public WriteOnly Property UserRegRead() As String
            Set(ByVal Value As String)
                _UserRegRead = Value
            End Set
        End Property

        ''' <summary>
        ''' Int16 holds -32768 to 32767. A caller passing a wider Integer or Long with Option Strict
        ''' Off gets a checked narrowing conversion, so a value such as 40000 raises
        ''' OverflowException at the call instead of being stored.
        ''' </summary>
        Private _UserRegAutoCheck As Int16
        Public WriteOnly Property UserRegAutoCheck() As Int16
            Set(ByVal Value As Int16)
                _UserRegAutoCheck = Value
            End Set
        End Property

        Private _UserRegCheckText As String
        Public WriteOnly Property UserRegCheckText() As String
            Set(ByVal Value As String)
                _UserRegCheckText = Value
            End Set
        End Property

        Private _UserRegCheckMail As String
        Public WriteOnly Property UserRegCheckMail() As String
            Set(ByVal Value As String)
                _UserRegCheckMail = Value
            End Set
        End Property

        Private _UserRegCheckIp As String
        Public WriteOnly Property UserRegCheckIp() As String
            Set(ByVal Value As String)
                _UserRegCheckIp = Value
            End Set
        End Property

        Private _UserRegAutoMeg As Boolean
        Public WriteOnly Property UserRegAutoMeg() As Boolean
            Set(ByVal Value As Boolean)
                _UserRegAutoMeg = Value
            End Set
        End Property

        Private _UserRegMeg As String
        Public WriteOnly Property UserRegMeg() As String
            Set(ByVal Value As String)
                _UserRegMeg = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored as a bare Int16 with no unit conversion, so whatever unit the caller means is
        ''' kept exactly as given.
        ''' </summary>
        Private _UserRegKeepIpTime As Int16
        Public WriteOnly Property UserRegKeepIpTime() As Int16
            Set(ByVal Value As Int16)
                _UserRegKeepIpTime = Value
            End Set
        End Property

        ''' <summary>
        ''' UserRegMinLength and UserRegMaxLength have independent setters. Nothing here keeps the
        ''' minimum at or below the maximum, so callers that depend on that order must set both
        ''' consistently.
        ''' </summary>
        Private _UserRegMinLength As Int16
        Public WriteOnly Property UserRegMinLength() As Int16
            Set(ByVal Value As Int16)
                _UserRegMinLength = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: setting UserRegMinLength to 8 and then UserRegMaxLength to 4 stores both values
        ''' without any error or adjustment.
        ''' </summary>
        Private _UserRegMaxLength As Int16
        Public WriteOnly Property UserRegMaxLength() As Int16
            Set(ByVal Value As Int16)
                _UserRegMaxLength = Value
            End Set
        End Property

        Private _UserRegAttribute As Int16
        Public WriteOnly Property UserRegAttribute() As Int16
            Set(ByVal Value As Int16)
                _UserRegAttribute = Value
            End Set
        End Property

        ''' <summary>
        ''' The five Smtp fields are independent strings. None is checked for format or emptiness
        ''' when set, so each reaches this object exactly as the caller wrote it.
        ''' </summary>
        Private _SmtpHost As String
        Public WriteOnly Property SmtpHost() As String
            Set(ByVal Value As String)
                _SmtpHost = Value
            End Set
        End Property

        Private _SmtpUser As String
        Public WriteOnly Property SmtpUser() As String
            Set(ByVal Value As String)
                _SmtpUser = Value
            End Set
        End Property

        Private _SmtpPass As String
        Public WriteOnly Property SmtpPass() As String
            Set(ByVal Value As String)
                _SmtpPass = Value
            End Set
        End Property

        Private _SmtpTitle As String
        Public WriteOnly Property SmtpTitle() As String
            Set(ByVal Value As String)
                _SmtpTitle = Value
            End Set
        End Property

        Private _SmtpText As String
        Public WriteOnly Property SmtpText() As String
            Set(ByVal Value As String)
                _SmtpText = Value
            End Set
        End Property

        Private _UserMoneyName As String
        Public WriteOnly Property UserMoneyName() As String
            Set(ByVal Value As String)
                _UserMoneyName = Value
            End Set
        End Property

        ''' <summary>
        ''' UserMoneyReg, UserMoneyRegVip and the later VIP class and transfer counts are Int16 and
        ''' hold only whole numbers. Most of the other money fields are Single and can hold
        ''' fractions.
        ''' </summary>
        Private _UserMoneyReg As Int16
        Public WriteOnly Property UserMoneyReg() As Int16
            Set(ByVal Value As Int16)
                _UserMoneyReg = Value
            End Set
        End Property

        Private _UserMoneyRegVip As Int16
        Public WriteOnly Property UserMoneyRegVip() As Int16
            Set(ByVal Value As Int16)
                _UserMoneyRegVip = Value
            End Set
        End Property

        ''' <summary>
        ''' Single keeps about seven significant digits and stores decimals as the nearest binary
        ''' value. For example, 0.1F is held as about 0.100000001, so totals built from many such
        ''' amounts can drift by small fractions.
        ''' </summary>
        Private _UserMoneyLogin As Single
        Public WriteOnly Property UserMoneyLogin() As Single
            Set(ByVal Value As Single)
                _UserMoneyLogin = Value
            End Set
        End Property

        Private _UserMoneyReMark As Single
        Public WriteOnly Property UserMoneyReMark() As Single
            Set(ByVal Value As Single)
                _UserMoneyReMark = Value
            End Set
        End Property

        Private _UserMoneyReMarkPith As Single
        Public WriteOnly Property UserMoneyReMarkPith() As Single
            Set(ByVal Value As Single)
                _UserMoneyReMarkPith = Value
            End Set
        End Property

        Private _UserMoneyReMarkRePith As Single
        Public WriteOnly Property UserMoneyReMarkRePith() As Single
            Set(ByVal Value As Single)
                _UserMoneyReMarkRePith = Value
            End Set
        End Property

        Private _UserMoneyRecomm As Single
        Public WriteOnly Property UserMoneyRecomm() As Single
            Set(ByVal Value As Single)
                _UserMoneyRecomm = Value
            End Set
        End Property

        Private _UserMoneyAds As Single
        Public WriteOnly Property UserMoneyAds() As Single
            Set(ByVal Value As Single)
                _UserMoneyAds = Value
            End Set
        End Property

        Private _UserMoneyVote As Single
        Public WriteOnly Property UserMoneyVote() As Single
            Set(ByVal Value As Single)
                _UserMoneyVote = Value
            End Set
        End Property

        Private _UserMoneyVipClass As Int16
        Public WriteOnly Property UserMoneyVipClass() As Int16
            Set(ByVal Value As Int16)
                _UserMoneyVipClass = Value
            End Set
        End Property

        ''' <summary>
        ''' UserMoneyTranVip, UserMoneyTranVipMoney and UserMoneyVipTranMoney have near-identical
        ''' names but different types and defaults: Int16 starting at 0, Single starting at 0.01,
        ''' and Int16 starting at 0.
        ''' </summary>
        Private _UserMoneyTranVip As Int16
        Public WriteOnly Property UserMoneyTranVip() As Int16
            Set(ByVal Value As Int16)
                _UserMoneyTranVip = Value
            End Set
        End Property

        ''' <summary>
        ''' The only UserInfo field with a non-zero numeric default. An instance whose setter is
        ''' never called keeps 0.01 here, while the neighbouring Single fields stay at 0.
        ''' </summary>
        Private _UserMoneyTranVipMoney As Single = 0.01F
        Public WriteOnly Property UserMoneyTranVipMoney() As Single
            Set(ByVal Value As Single)
                _UserMoneyTranVipMoney = Value
            End Set
        End Property

        ''' <summary>
        ''' Int16, unlike the Single UserMoneyTranVipMoney above. Assigning 2.5 with Option Strict
        ''' Off rounds to the nearest even integer and stores 2, because VB uses banker's rounding
        ''' for this conversion.
        ''' </summary>
        Private _UserMoneyVipTranMoney As Int16
        Public WriteOnly Property UserMoneyVipTranMoney() As Int16
            Set(ByVal Value As Int16)
                _UserMoneyVipTranMoney = Value
            End Set
        End Property

        ''' <summary>
        ''' AuthorAutoCheck and UpdateUserAutoCheck are Booleans, whereas UserRegAutoCheck above is
        ''' an Int16. Code that copies values between them converts Boolean to Int16, and in VB
        ''' CShort(True) is -1, not 1.
        ''' </summary>
        Private _AuthorAutoCheck As Boolean
        Public WriteOnly Property AuthorAutoCheck() As Boolean
            Set(ByVal Value As Boolean)
                _AuthorAutoCheck = Value
            End Set
        End Property

        Private _UpdateUserAutoCheck As Boolean
        Public WriteOnly Property UpdateUserAutoCheck() As Boolean
            Set(ByVal Value As Boolean)
                _UpdateUserAutoCheck = Value
            End Set
        End Property

        Private _AuthorShowGroup As String
        Public WriteOnly Property AuthorShowGroup() As String
            Set(ByVal Value As String)
                _AuthorShowGroup = Value
            End Set
        End Property

        ''' <summary>
        ''' Single, so fractional values are kept. This differs from the Int16 transfer fields in
        ''' the money group.
        ''' </summary>
        Private _AuthorVipTran As Single
        Public WriteOnly Property AuthorVipTran() As Single
            Set(ByVal Value As Single)
                _AuthorVipTran = Value
            End Set
        End Property

        Private _AuthorAutoMeg As Boolean
        Public WriteOnly Property AuthorAutoMeg() As Boolean
            Set(ByVal Value As Boolean)
                _AuthorAutoMeg = Value
            End Set
        End Property

        Private _AuthorAutoMegText As String
        Public WriteOnly Property AuthorAutoMegText() As String
            Set(ByVal Value As String)
                _AuthorAutoMegText = Value
            End Set
        End Property

        ''' <summary>
        ''' An Integer with a default of 10, wider than the Int16 fields above. It keeps 10 until
        ''' the setter runs, and any Integer, including zero or negative values, is accepted
        ''' unchanged.
        ''' </summary>
        Private _AuthorMaxVote As Integer = 10
        Public WriteOnly Property AuthorMaxVote() As Integer
            Set(ByVal Value As Integer)
                _AuthorMaxVote = Value
            End Set
        End Property

        ''' <summary>
        ''' UserInfo has no shared members, so this runs once, just before the first New UserInfo,
        ''' and before that instance's field initializers. If Startup throws, type initialization
        ''' fails, and every later attempt to use UserInfo in the same application domain raises
        ''' TypeInitializationException.
        ''' </summary>
        Shared Sub New()
            InfaceValtaLor.Startup()
        End Sub
    End Class

    ''' <summary>
    ''' Each URL setting comes in a pair. The plain template targets an .aspx page with a query
    ''' string, and the partner ending in R builds a path-shaped address with the file extension
    ''' taken from its last placeholder. The placeholders follow String.Format composite syntax: {0}
    ''' is a prefix written directly before the path, {1} is usually an id, and the highest index is
    ''' the extension.
    ''' </summary>
    Public Class UrlInfo
        ''' <summary>
        ''' Formatting with the prefix "/" and 5 gives "/Book/ShowBookList.aspx?tclassid=5". Because
        ''' "Book/" follows {0} with no separator, a prefix of "/app" would give "/appBook/...", so
        ''' the prefix must end with its own slash.
        ''' </summary>
        Private _BookTclassUrl As String = "{0}Book/ShowBookList.aspx?tclassid={1}"
        ''' <summary>
        ''' A replacement template must use the same placeholder numbering callers pass arguments
        ''' for. Any literal brace must be doubled as {{ or }}, or String.Format raises
        ''' FormatException.
        ''' </summary>
        Public WriteOnly Property BookTclassUrl() As String
            Set(ByVal Value As String)
                _BookTclassUrl = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: "/", 5 and "html" give "/Book/LC/5.html". The id becomes the file name, and {2}
        ''' supplies the extension.
        ''' </summary>
        Private _BookTclassUrlR As String = "{0}Book/LC/{1}.{2}"
        Public WriteOnly Property BookTclassUrlR() As String
            Set(ByVal Value As String)
                _BookTclassUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Same page as the tclassid template, but with the nclassid key. The R partner uses the LN
        ''' folder instead of LC, so the two class levels never produce the same path for equal ids.
        ''' </summary>
        Private _BookNclassUrl As String = "{0}Book/ShowBookList.aspx?nclassid={1}"
        Public WriteOnly Property BookNclassUrl() As String
            Set(ByVal Value As String)
                _BookNclassUrl = Value
            End Set
        End Property

        Private _BookNclassUrlR As String = "{0}Book/LN/{1}.{2}"
        Public WriteOnly Property BookNclassUrlR() As String
            Set(ByVal Value As String)
                _BookNclassUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The plain and R forms keep {0} and {1} in the same roles, so one argument list of
        ''' prefix, id and extension can format either. String.Format ignores arguments that a
        ''' template does not reference.
        ''' </summary>
        Private _BookUrl As String = "{0}Book/ShowBook.aspx?id={1}"
        Public WriteOnly Property BookUrl() As String
            Set(ByVal Value As String)
                _BookUrl = Value
            End Set
        End Property

        Private _BookUrlR As String = "{0}Book/{1}/Index.{2}"
        Public WriteOnly Property BookUrlR() As String
            Set(ByVal Value As String)
                _BookUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The J variant adds j=1 before id. Its R partner differs from the non-J comment path only
        ''' in the file name Commentj versus Comment, for example "/Book/7/Commentj.html".
        ''' </summary>
        Private _BookCommentUrlJ As String = "{0}Book/ShowBookCom.aspx?j=1&id={1}"
        Public WriteOnly Property BookCommentUrlJ() As String
            Set(ByVal Value As String)
                _BookCommentUrlJ = Value
            End Set
        End Property

        Private _BookCommentUrlJR As String = "{0}Book/{1}/Commentj.{2}"
        Public WriteOnly Property BookCommentUrlJR() As String
            Set(ByVal Value As String)
                _BookCommentUrlJR = Value
            End Set
        End Property

        Private _BookCommentUrl As String = "{0}Book/ShowBookCom.aspx?id={1}"
        Public WriteOnly Property BookCommentUrl() As String
            Set(ByVal Value As String)
                _BookCommentUrl = Value
            End Set
        End Property

        Private _BookCommentUrlR As String = "{0}Book/{1}/Comment.{2}"
        Public WriteOnly Property BookCommentUrlR() As String
            Set(ByVal Value As String)
                _BookCommentUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The O templates repeat the tclassid and nclassid pair against ShowBookOriginal.aspx,
        ''' with OLC and OLN folders in the R forms. The T templates below do the same for
        ''' ShowBookTransmit.aspx with TLC and TLN.
        ''' </summary>
        Private _BookOTclassUrl As String = "{0}Book/ShowBookOriginal.aspx?tclassid={1}"
        Public WriteOnly Property BookOTclassUrl() As String
            Set(ByVal Value As String)
                _BookOTclassUrl = Value
            End Set
        End Property

        Private _BookOTclassUrlR As String = "{0}Book/OLC/{1}.{2}"
        Public WriteOnly Property BookOTclassUrlR() As String
            Set(ByVal Value As String)
                _BookOTclassUrlR = Value
            End Set
        End Property

        Private _BookONclassUrl As String = "{0}Book/ShowBookOriginal.aspx?nclassid={1}"
        Public WriteOnly Property BookONclassUrl() As String
            Set(ByVal Value As String)
                _BookONclassUrl = Value
            End Set
        End Property

        Private _BookONclassUrlR As String = "{0}Book/OLN/{1}.{2}"
        Public WriteOnly Property BookONclassUrlR() As String
            Set(ByVal Value As String)
                _BookONclassUrlR = Value
            End Set
        End Property

        Private _BookTTclassUrl As String = "{0}Book/ShowBookTransmit.aspx?tclassid={1}"
        Public WriteOnly Property BookTTclassUrl() As String
            Set(ByVal Value As String)
                _BookTTclassUrl = Value
            End Set
        End Property

        Private _BookTTclassUrlR As String = "{0}Book/TLC/{1}.{2}"
        Public WriteOnly Property BookTTclassUrlR() As String
            Set(ByVal Value As String)
                _BookTTclassUrlR = Value
            End Set
        End Property

        Private _BookTNclassUrl As String = "{0}Book/ShowBookTransmit.aspx?nclassid={1}"
        Public WriteOnly Property BookTNclassUrl() As String
            Set(ByVal Value As String)
                _BookTNclassUrl = Value
            End Set
        End Property

        Private _BookTNclassUrlR As String = "{0}Book/TLN/{1}.{2}"
        Public WriteOnly Property BookTNclassUrlR() As String
            Set(ByVal Value As String)
                _BookTNclassUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses only {0} and {1}, while its R partner below uses {3} for the extension.
        ''' </summary>
        Private _ReadIndexUrl As String = "{0}Book/ReadIndex.aspx?id={1}"
        Public WriteOnly Property ReadIndexUrl() As String
            Set(ByVal Value As String)
                _ReadIndexUrl = Value
            End Set
        End Property

        ''' <summary>
        ''' The extension is {3} and index 2 is never referenced, so callers must pass at least four
        ''' arguments. Otherwise String.Format raises FormatException. Example: "/", 7, 0 and "html"
        ''' give "/Book/7/Content.html".
        ''' </summary>
        Private _ReadIndexUrlR As String = "{0}Book/{1}/Content.{3}"
        Public WriteOnly Property ReadIndexUrlR() As String
            Set(ByVal Value As String)
                _ReadIndexUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' {1} is the book id and {2} the volume id, in the same positions as in the R partner, so
        ''' a four-argument list of prefix, book, volume and extension fits both.
        ''' </summary>
        Private _ReadVolumeChapterUrl As String = "{0}Book/ReadVolumeChapter.aspx?id={1}&volumeid={2}"
        Public WriteOnly Property ReadVolumeChapterUrl() As String
            Set(ByVal Value As String)
                _ReadVolumeChapterUrl = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: "/", 7, 3 and "html" give "/Book/B7N3.html". The B and N letters sit directly
        ''' against the ids, with no folder between them.
        ''' </summary>
        Private _ReadVolumeChapterUrlR As String = "{0}Book/B{1}N{2}.{3}"
        Public WriteOnly Property ReadVolumeChapterUrlR() As String
            Set(ByVal Value As String)
                _ReadVolumeChapterUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Takes the volume id as {2}, but the R partner below skips index 2.
        ''' </summary>
        Private _ReadVolumeUrl As String = "{0}Book/ReadVolume.aspx?id={1}&volumeid={2}"
        Public WriteOnly Property ReadVolumeUrl() As String
            Set(ByVal Value As String)
                _ReadVolumeUrl = Value
            End Set
        End Property

        ''' <summary>
        ''' Only the book id and extension reach the path. For example, "/", 7, 3 and "html" give
        ''' "/Book/7/Volume.html", with no trace of volume 3.
        ''' </summary>
        Private _ReadVolumeUrlR As String = "{0}Book/{1}/Volume.{3}"
        Public WriteOnly Property ReadVolumeUrlR() As String
            Set(ByVal Value As String)
                _ReadVolumeUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Book id in {1} and chapter id in {2}, matching the R partner below. Both templates
        ''' therefore need the same four-argument order.
        ''' </summary>
        Private _ReadChapterUrl As String = "{0}Book/ReadChapter.aspx?id={1}&chapterid={2}"
        Public WriteOnly Property ReadChapterUrl() As String
            Set(ByVal Value As String)
                _ReadChapterUrl = Value
            End Set
        End Property
        ''' <summary>
        ''' Example: "/", 7, 120 and "html" give "/Book/7/120.html". The chapter id becomes the file
        ''' name inside the book's folder.
        ''' </summary>
        Private _ReadChapterUrlR As String = "{0}Book/{1}/{2}.{3}"
        Public WriteOnly Property ReadChapterUrlR() As String
            Set(ByVal Value As String)
                _ReadChapterUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The Rss and Xml pairs follow the ReadIndex shape: the plain forms use two placeholders,
        ''' and the R forms take the extension from {3}, so a four-argument list is needed to format
        ''' the R forms.
        ''' </summary>
        Private _BookRssUrl As String = "{0}Book/Rss.aspx?id={1}"
        Public WriteOnly Property BookRssUrl() As String
            Set(ByVal Value As String)
                _BookRssUrl = Value
            End Set
        End Property

        Private _BookRssUrlR As String = "{0}Book/{1}/Rss.{3}"
        Public WriteOnly Property BookRssUrlR() As String
            Set(ByVal Value As String)
                _BookRssUrlR = Value
            End Set
        End Property

        Private _BookXmlUrl As String = "{0}Book/Xml.aspx?id={1}"
        Public WriteOnly Property BookXmlUrl() As String
            Set(ByVal Value As String)
                _BookXmlUrl = Value
            End Set
        End Property

        Private _BookXmlUrlR As String = "{0}Book/{1}/Xml.{3}"
        Public WriteOnly Property BookXmlUrlR() As String
            Set(ByVal Value As String)
                _BookXmlUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The Vip templates switch the root folder from Book/ to Vip/ but keep the same index
        ''' layout: the id in {1} and the extension in {2}.
        ''' </summary>
        Private _BookVipUrl As String = "{0}Vip/ShowBook.aspx?id={1}"
        Public WriteOnly Property BookVipUrl() As String
            Set(ByVal Value As String)
                _BookVipUrl = Value
            End Set
        End Property

        Private _BookVipUrlR As String = "{0}Vip/{1}/Index.{2}"
        Public WriteOnly Property BookVipUrlR() As String
            Set(ByVal Value As String)
                _BookVipUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' action=onefold is fixed text. The book id in {1} and the buy id in {2} vary, and the R
        ''' partner keeps that order.
        ''' </summary>
        Private _BookVipOrderUrl As String = "{0}Vip/BuyOrder.aspx?action=onefold&bookid={1}&buyid={2}"
        Public WriteOnly Property BookVipOrderUrl() As String
            Set(ByVal Value As String)
                _BookVipOrderUrl = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: "/", 12, 40 and "html" give "/Vip/B12C40O.html". The trailing O is literal text
        ''' before the dot.
        ''' </summary>
        Private _BookVipOrderUrlR As String = "{0}Vip/B{1}C{2}O.{3}"
        Public WriteOnly Property BookVipOrderUrlR() As String
            Set(ByVal Value As String)
                _BookVipOrderUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Both VIP class templates use Index.aspx, differing only in the tclassid or nclassid key.
        ''' Their R forms reuse the LC and LN folder names under Vip/.
        ''' </summary>
        Private _BookVipTclassUrl As String = "{0}Vip/Index.aspx?tclassid={1}"
        Public WriteOnly Property BookVipTclassUrl() As String
            Set(ByVal Value As String)
                _BookVipTclassUrl = Value
            End Set
        End Property

        Private _BookVipTclassUrlR As String = "{0}Vip/LC/{1}.{2}"
        Public WriteOnly Property BookVipTclassUrlR() As String
            Set(ByVal Value As String)
                _BookVipTclassUrlR = Value
            End Set
        End Property

        Private _BookVipNclassUrl As String = "{0}Vip/Index.aspx?nclassid={1}"
        Public WriteOnly Property BookVipNclassUrl() As String
            Set(ByVal Value As String)
                _BookVipNclassUrl = Value
            End Set
        End Property

        Private _BookVipNclassUrlR As String = "{0}Vip/LN/{1}.{2}"
        Public WriteOnly Property BookVipNclassUrlR() As String
            Set(ByVal Value As String)
                _BookVipNclassUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Chapter reading for VIP books takes the book and chapter ids in {1} and {2}. The R form
        ''' below nests under Vip/Read/ with the same B and C letter layout as the order path.
        ''' </summary>
        Private _BookVipReadUrl As String = "{0}Vip/eread.aspx?id={1}&chapterid={2}"
        Public WriteOnly Property BookVipReadUrl() As String
            Set(ByVal Value As String)
                _BookVipReadUrl = Value
            End Set
        End Property

        Private _BookVipReadUrlR As String = "{0}Vip/Read/B{1}C{2}.{3}"
        Public WriteOnly Property BookVipReadUrlR() As String
            Set(ByVal Value As String)
                _BookVipReadUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The Chm, Umd, Txt, Jar and Jad pairs share one shape: the plain form passes the book id
        ''' as id, and the R form puts the id as a folder and the format name as the file name, for
        ''' example "/Book/7/Chm.html".
        ''' </summary>
        Private _BookDownChmUrl As String = "{0}Book/DownChm.aspx?id={1}"
        Public WriteOnly Property BookDownChmUrl() As String
            Set(ByVal Value As String)
                _BookDownChmUrl = Value
            End Set
        End Property

        Private _BookDownChmUrlR As String = "{0}Book/{1}/Chm.{2}"
        Public WriteOnly Property BookDownChmUrlR() As String
            Set(ByVal Value As String)
                _BookDownChmUrlR = Value
            End Set
        End Property

        Private _BookDownUmdUrl As String = "{0}Book/DownUmd.aspx?id={1}"
        Public WriteOnly Property BookDownUmdUrl() As String
            Set(ByVal Value As String)
                _BookDownUmdUrl = Value
            End Set
        End Property

        Private _BookDownUmdUrlR As String = "{0}Book/{1}/Umd.{2}"
        Public WriteOnly Property BookDownUmdUrlR() As String
            Set(ByVal Value As String)
                _BookDownUmdUrlR = Value
            End Set
        End Property

        Private _BookDownTxtUrl As String = "{0}Book/DownTxt.aspx?id={1}"
        Public WriteOnly Property BookDownTxtUrl() As String
            Set(ByVal Value As String)
                _BookDownTxtUrl = Value
            End Set
        End Property

        Private _BookDownTxtUrlR As String = "{0}Book/{1}/Txt.{2}"
        Public WriteOnly Property BookDownTxtUrlR() As String
            Set(ByVal Value As String)
                _BookDownTxtUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as the other download pairs. Only the page name and the R file name change,
        ''' so a new download format can copy this pair and swap the two names.
        ''' </summary>
        Private _BookDownJarUrl As String = "{0}Book/DownJar.aspx?id={1}"
        Public WriteOnly Property BookDownJarUrl() As String
            Set(ByVal Value As String)
                _BookDownJarUrl = Value
            End Set
        End Property

        Private _BookDownJarUrlR As String = "{0}Book/{1}/Jar.{2}"
        Public WriteOnly Property BookDownJarUrlR() As String
            Set(ByVal Value As String)
                _BookDownJarUrlR = Value
            End Set
        End Property

        Private _BookDownJadUrl As String = "{0}Book/DownJad.aspx?id={1}"
        Public WriteOnly Property BookDownJadUrl() As String
            Set(ByVal Value As String)
                _BookDownJadUrl = Value
            End Set
        End Property

        Private _BookDownJadUrlR As String = "{0}Book/{1}/Jad.{2}"
        Public WriteOnly Property BookDownJadUrlR() As String
            Set(ByVal Value As String)
                _BookDownJadUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same WriterType.aspx page as AuthorIDUrl below but passes the value as bookid
        ''' rather than id. The R forms tell them apart by the WB and W folders.
        ''' </summary>
        Private _AuthorBookIDUrl As String = "{0}Author/WriterType.aspx?bookid={1}"
        Public WriteOnly Property AuthorBookIDUrl() As String
            Set(ByVal Value As String)
                _AuthorBookIDUrl = Value
            End Set
        End Property

        Private _AuthorBookIDUrlR As String = "{0}Author/WB/{1}.{2}"
        Public WriteOnly Property AuthorBookIDUrlR() As String
            Set(ByVal Value As String)
                _AuthorBookIDUrlR = Value
            End Set
        End Property

        Private _AuthorIDUrl As String = "{0}Author/WriterType.aspx?id={1}"
        Public WriteOnly Property AuthorIDUrl() As String
            Set(ByVal Value As String)
                _AuthorIDUrl = Value
            End Set
        End Property

        Private _AuthorIDUrlR As String = "{0}Author/W/{1}.{2}"
        Public WriteOnly Property AuthorIDUrlR() As String
            Set(ByVal Value As String)
                _AuthorIDUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' In the user R forms, a short letter prefix is joined directly to the id with no slash.
        ''' For example, "/", 9 and "html" give "/User/BR9.html", and the BS, BSV, ER, RA and RU
        ''' templates do the same.
        ''' </summary>
        Private _UserBookReComUrl As String = "{0}User/BookReCom.aspx?id={1}"
        Public WriteOnly Property UserBookReComUrl() As String
            Set(ByVal Value As String)
                _UserBookReComUrl = Value
            End Set
        End Property

        Private _UserBookReComUrlR As String = "{0}User/BR{1}.{2}"
        Public WriteOnly Property UserBookReComUrlR() As String
            Set(ByVal Value As String)
                _UserBookReComUrlR = Value
            End Set
        End Property

        Private _UserBookSaveUrl As String = "{0}User/BookSave.aspx?id={1}"
        Public WriteOnly Property UserBookSaveUrl() As String
            Set(ByVal Value As String)
                _UserBookSaveUrl = Value
            End Set
        End Property

        Private _UserBookSaveUrlR As String = "{0}User/BS{1}.{2}"
        Public WriteOnly Property UserBookSaveUrlR() As String
            Set(ByVal Value As String)
                _UserBookSaveUrlR = Value
            End Set
        End Property

        Private _UserVipBookSaveUrl As String = "{0}User/VipBookSave.aspx?id={1}"
        Public WriteOnly Property UserVipBookSaveUrl() As String
            Set(ByVal Value As String)
                _UserVipBookSaveUrl = Value
            End Set
        End Property

        Private _UserVipBookSaveUrlR As String = "{0}User/BSV{1}.{2}"
        Public WriteOnly Property UserVipBookSaveUrlR() As String
            Set(ByVal Value As String)
                _UserVipBookSaveUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The only user template with a second id: book in {1} and chapter in {2}. The R form
        ''' below needs four arguments, with the extension in {3}.
        ''' </summary>
        Private _UserBookMarkUrl As String = "{0}User/BookMark.aspx?id={1}&chapterid={2}"
        Public WriteOnly Property UserBookMarkUrl() As String
            Set(ByVal Value As String)
                _UserBookMarkUrl = Value
            End Set
        End Property

        ''' <summary>
        ''' Example: "/", 7, 120 and "html" give "/User/BM/B7C120.html".
        ''' </summary>
        Private _UserBookMarkUrlR As String = "{0}User/BM/B{1}C{2}.{3}"
        Public WriteOnly Property UserBookMarkUrlR() As String
            Set(ByVal Value As String)
                _UserBookMarkUrlR = Value
            End Set
        End Property

        Private _UserEssayReComUrl As String = "{0}User/EssayReCom.aspx?id={1}"
        Public WriteOnly Property UserEssayReComUrl() As String
            Set(ByVal Value As String)
                _UserEssayReComUrl = Value
            End Set
        End Property

        Private _UserEssayReComUrlR As String = "{0}User/ER{1}.{2}"
        Public WriteOnly Property UserEssayReComUrlR() As String
            Set(ByVal Value As String)
                _UserEssayReComUrlR = Value
            End Set
        End Property

        Private _UserAuthorUrl As String = "{0}User/AuthorReg.aspx?id={1}"
        Public WriteOnly Property UserAuthorUrl() As String
            Set(ByVal Value As String)
                _UserAuthorUrl = Value
            End Set
        End Property

        Private _UserAuthorUrlR As String = "{0}User/RA{1}.{2}"
        Public WriteOnly Property UserAuthorUrlR() As String
            Set(ByVal Value As String)
                _UserAuthorUrlR = Value
            End Set
        End Property

        Private _UserUpdateUrl As String = "{0}User/UpdateReg.aspx?id={1}"
        Public WriteOnly Property UserUpdateUrl() As String
            Set(ByVal Value As String)
                _UserUpdateUrl = Value
            End Set
        End Property

        Private _UserUpdateUrlR As String = "{0}User/RU{1}.{2}"
        Public WriteOnly Property UserUpdateUrlR() As String
            Set(ByVal Value As String)
                _UserUpdateUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other user R forms, the activation R form below places the id as a folder, as
        ''' in "/User/9/Activation.html", rather than as a letter-prefixed file name.
        ''' </summary>
        Private _UserRegCheckUrl As String = "{0}User/Activation.aspx?id={1}"
        Public WriteOnly Property UserRegCheckUrl() As String
            Set(ByVal Value As String)
                _UserRegCheckUrl = Value
            End Set
        End Property

        Private _UserRegCheckUrlR As String = "{0}User/{1}/Activation.{2}"
        Public WriteOnly Property UserRegCheckUrlR() As String
            Set(ByVal Value As String)
                _UserRegCheckUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The guestbook pair and the Add pair below both put the id as a folder in the R form,
        ''' differing only in the Index versus Add file name.
        ''' </summary>
        Private _GuestBookUrl As String = "{0}GuestBook/Show.aspx?id={1}"
        Public WriteOnly Property GuestBookUrl() As String
            Set(ByVal Value As String)
                _GuestBookUrl = Value
            End Set
        End Property

        Private _GuestBookUrlR As String = "{0}GuestBook/{1}/Index.{2}"
        Public WriteOnly Property GuestBookUrlR() As String
            Set(ByVal Value As String)
                _GuestBookUrlR = Value
            End Set
        End Property

        Private _GuestBookAddUrl As String = "{0}GuestBook/Add.aspx?id={1}"
        Public WriteOnly Property GuestBookAddUrl() As String
            Set(ByVal Value As String)
                _GuestBookAddUrl = Value
            End Set
        End Property

        Private _GuestBookAddUrlR As String = "{0}GuestBook/{1}/Add.{2}"
        Public WriteOnly Property GuestBookAddUrlR() As String
            Set(ByVal Value As String)
                _GuestBookAddUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The essay class templates mirror the book ones, with tclassid and nclassid keys and LC
        ''' and LN folders, but under the Essay/ root and against Class.aspx.
        ''' </summary>
        Private _EssayTclassUrl As String = "{0}Essay/Class.aspx?tclassid={1}"
        Public WriteOnly Property EssayTclassUrl() As String
            Set(ByVal Value As String)
                _EssayTclassUrl = Value
            End Set
        End Property

        Private _EssayTclassUrlR As String = "{0}Essay/LC/{1}.{2}"
        Public WriteOnly Property EssayTclassUrlR() As String
            Set(ByVal Value As String)
                _EssayTclassUrlR = Value
            End Set
        End Property

        Private _EssayNclassUrl As String = "{0}Essay/Class.aspx?nclassid={1}"
        Public WriteOnly Property EssayNclassUrl() As String
            Set(ByVal Value As String)
                _EssayNclassUrl = Value
            End Set
        End Property

        Private _EssayNclassUrlR As String = "{0}Essay/LN/{1}.{2}"
        Public WriteOnly Property EssayNclassUrlR() As String
            Set(ByVal Value As String)
                _EssayNclassUrlR = Value
            End Set
        End Property

        Private _EssayCommentUrl As String = "{0}Essay/Comment.aspx?id={1}"
        Public WriteOnly Property EssayCommentUrl() As String
            Set(ByVal Value As String)
                _EssayCommentUrl = Value
            End Set
        End Property

        Private _EssayCommentUrlR As String = "{0}Essay/{1}/Comment.{2}"
        Public WriteOnly Property EssayCommentUrlR() As String
            Set(ByVal Value As String)
                _EssayCommentUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Here j=1 follows id, whereas the book comment J template puts j=1 first. The R forms for
        ''' both use the Commentj file name.
        ''' </summary>
        Private _EssayCommentUrlJ As String = "{0}Essay/Comment.aspx?id={1}&j=1"
        Public WriteOnly Property EssayCommentUrlJ() As String
            Set(ByVal Value As String)
                _EssayCommentUrlJ = Value
            End Set
        End Property

        Private _EssayCommentUrlJR As String = "{0}Essay/{1}/Commentj.{2}"
        Public WriteOnly Property EssayCommentUrlJR() As String
            Set(ByVal Value As String)
                _EssayCommentUrlJR = Value
            End Set
        End Property

        ''' <summary>
        ''' The plain form takes two placeholders, while the R partner below reads the extension
        ''' from {3}. As with ReadIndex, callers need four arguments for the R form.
        ''' </summary>
        Private _NewsUrl As String = "{0}News/Show.aspx?id={1}"
        Public WriteOnly Property NewsUrl() As String
            Set(ByVal Value As String)
                _NewsUrl = Value
            End Set
        End Property

        Private _NewsUrlR As String = "{0}News/{1}/Index.{3}"
        Public WriteOnly Property NewsUrlR() As String
            Set(ByVal Value As String)
                _NewsUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same id key as NewsUrl but on List.aspx. The R form distinguishes it only by
        ''' the List file name in the same {1} folder.
        ''' </summary>
        Private _NewsClassUrl As String = "{0}News/List.aspx?id={1}"
        Public WriteOnly Property NewsClassUrl() As String
            Set(ByVal Value As String)
                _NewsClassUrl = Value
            End Set
        End Property

        Private _NewsClassUrlR As String = "{0}News/{1}/List.{3}"
        Public WriteOnly Property NewsClassUrlR() As String
            Set(ByVal Value As String)
                _NewsClassUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' The Special and Corpus pairs use the usual two-placeholder plain form and an R form with
        ''' the id as a folder and Index as the file name.
        ''' </summary>
        Private _SpecialUrl As String = "{0}Special/Show.aspx?id={1}"
        Public WriteOnly Property SpecialUrl() As String
            Set(ByVal Value As String)
                _SpecialUrl = Value
            End Set
        End Property

        Private _SpecialUrlR As String = "{0}Special/{1}/Index.{2}"
        Public WriteOnly Property SpecialUrlR() As String
            Set(ByVal Value As String)
                _SpecialUrlR = Value
            End Set
        End Property

        Private _CorpusUrl As String = "{0}Corpus/Show.aspx?id={1}"
        Public WriteOnly Property CorpusUrl() As String
            Set(ByVal Value As String)
                _CorpusUrl = Value
            End Set
        End Property

        Private _CorpusUrlR As String = "{0}Corpus/{1}/Index.{2}"
        Public WriteOnly Property CorpusUrlR() As String
            Set(ByVal Value As String)
                _CorpusUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Adds tid as {2} after the corpus id. The R partner uses that value as the file name, for
        ''' example "/", 4, 2 and "html" give "/Corpus/4/2.html".
        ''' </summary>
        Private _CorpusClassUrl As String = "{0}Corpus/Show.aspx?id={1}&tid={2}"
        Public WriteOnly Property CorpusClassUrl() As String
            Set(ByVal Value As String)
                _CorpusClassUrl = Value
            End Set
        End Property

        Private _CorpusClassUrlR As String = "{0}Corpus/{1}/{2}.{3}"
        Public WriteOnly Property CorpusClassUrlR() As String
            Set(ByVal Value As String)
                _CorpusClassUrlR = Value
            End Set
        End Property

        ''' <summary>
        ''' Runs once before the first UrlInfo is created. The template defaults above are instance
        ''' field initializers, so they are applied afresh in every new instance after this call,
        ''' and setting a property changes only that one instance.
        ''' </summary>
        Shared Sub New()
            InfaceValtaLor.Startup()
        End Sub
    End Class
End Namespace
