Imports System
Imports ValtaLor.Model
Imports ValtaLor.Extend

Namespace Data.Factory

Partial Public MustInherit Class Ws

    ''' <summary>
    ''' Holds the one provider that every caller shares. Being Private, it can be assigned only from
    ''' code inside Ws, including its other partial files.
    ''' </summary>
    Private Shared objProvider As Ws = Nothing

    ''' <summary>
    ''' Runs once per application domain, before the first use of any shared member such as
    ''' Instance. If Startup or CreateProvider throws here, the type stays unusable: every later
    ''' access raises TypeInitializationException until the domain restarts.
    ''' </summary>
    Shared Sub New()
        ' Startup is called before CreateProvider. Keep this order so that provider creation
        ' always runs after Startup has returned.
        InfaceValtaLor.Startup()
        ' Instance hands back objProvider exactly as it stands after this call. If the call leaves
        ' the field Nothing, every caller of Instance gets Nothing, and the shared constructor
        ' does not run again to retry.
        CreateProvider()
    End Sub

    ''' <summary>
    ''' Returns the shared field without creating or checking anything, so callers get Nothing if
    ''' the field was never set. Every call returns the same object, so any field an implementation
    ''' keeps is shared by all callers and threads.
    ''' </summary>
    Public Shared Function Instance() As Ws
        ' No lock is needed for startup here. The runtime finishes Shared Sub New, including
        ' CreateProvider, before any shared member runs, even when the first calls arrive on
        ' several threads at once. Because Ws is MustInherit, any object stored here is an
        ' instance of a derived class that overrides every member below.
        Return objProvider
    End Function

    '==================其他通用函数=================================

    Public MustOverride Function PageCount(ByVal PageInation As PageInation) As Long
    ''' <summary>
    ''' Hands back an open reader. IDataReader is IDisposable, so the caller must close or dispose
    ''' it after reading. PageListViewTable takes the same argument but returns a DataTable instead.
    ''' </summary>
    Public MustOverride Function PageListView(ByVal PageInation As PageInation) As IDataReader
    ''' <summary>
    ''' A DataTable holds no open reader, so, unlike PageListView, nothing has to be closed after
    ''' use. Both calls take the same PageInation.
    ''' </summary>
    Public MustOverride Function PageListViewTable(ByVal PageInation As PageInation) As DataTable
    ''' <summary>
    ''' The W and G variants add a Wheres string. Pass the same PageInation and Wheres to the count
    ''' call and to the list call, or the page total and the rows listed will not agree.
    ''' </summary>
    Public MustOverride Function PageCountW(ByVal PageInation As PageInation, ByVal Wheres As String) As Long
    ''' <summary>
    ''' Returns an open IDataReader, as PageListView does, so the caller must dispose it. Pair it
    ''' with PageCountW over the same two arguments.
    ''' </summary>
    Public MustOverride Function PageListViewW(ByVal PageInation As PageInation, ByVal Wheres As String) As IDataReader
    ''' <summary>
    ''' The G pair has exactly the same parameter list as the W pair. Match PageCountG with
    ''' PageListViewG, not with PageListViewW, because they are separate overrides and need not
    ''' filter alike.
    ''' </summary>
    Public MustOverride Function PageCountG(ByVal PageInation As PageInation, ByVal Wheres As String) As Long
    ''' <summary>
    ''' This is also a reader, so the caller must close it after reading.
    ''' </summary>
    Public MustOverride Function PageListViewG(ByVal PageInation As PageInation, ByVal Wheres As String) As IDataReader
    ''' <summary>
    ''' The Sort variants take PageInationSort in place of PageInation, and the same pairing rule
    ''' holds between each count and its list.
    ''' </summary>
    Public MustOverride Function PageCountSort(ByVal PageInationSort As PageInationSort) As Long
    ''' <summary>
    ''' Returns an IDataReader, so the same dispose rule as PageListView applies. The Sort family
    ''' has no DataTable variant.
    ''' </summary>
    Public MustOverride Function PageListViewSort(ByVal PageInationSort As PageInationSort) As IDataReader
    ''' <summary>
    ''' Reuse one Wheres string for both PageCountSortW and PageListViewSortW so that the page total
    ''' matches the sorted rows.
    ''' </summary>
    Public MustOverride Function PageCountSortW(ByVal PageInationSort As PageInationSort, ByVal Wheres As String) As Long
    ''' <summary>
    ''' This is the only sorted list that accepts a Wheres filter; the Sort family has no G form.
    ''' </summary>
    Public MustOverride Function PageListViewSortW(ByVal PageInationSort As PageInationSort, ByVal Wheres As String) As IDataReader

    ''' <summary>
    ''' Declared as a Sub, so no status value comes back. A failure can reach the caller only as an
    ''' exception.
    ''' </summary>
    Public MustOverride Sub MakeXml(ByVal ids As Integer, ByVal FileName As String, ByVal Pname As String, ByVal SavePath As String)
    ''' <summary>
    ''' Returns Object, so the caller must cast the result to whatever type the implementation
    ''' produces. Classint is a Short here.
    ''' </summary>
    Public MustOverride Function GetForumRunText(ByVal i As Integer, ByVal Classint As Short, ByVal DvNum As Integer, ByVal RunUrl As String, ByVal Title As String) As Object
    ''' <summary>
    ''' Classint is an Integer here, wider than the Short that GetForumRunText takes. A value above
    ''' 32767 passed from here to that call would overflow on conversion.
    ''' </summary>
    Public MustOverride Function NoContent(ByVal Classint As Integer) As String
    ''' <summary>
    ''' DelNum and TransparentState are both Shorts, so passing them in the wrong order still
    ''' compiles. The String result's content is set by the implementation.
    ''' </summary>
    Public MustOverride Function WaterMark(ByVal NewFileName As String, ByVal FilesExtName As String, ByVal SavePath As String, ByVal DelNum As Short, ByVal TransparentState As Short, ByVal InfoSys As SysInfo) As String

    ''' <summary>
    ''' Only an insert is declared for this log in Ws, and it takes a whole Ws_AdminLoginLog object.
    ''' </summary>
    Public MustOverride Sub AdminLoginLogInsert(ByVal M As Ws_AdminLoginLog)


    ''' <summary>
    ''' A Sub, so the new group's Integer id is not returned. Read it back through
    ''' UserGroupSelectAll or UserGroupSelectByType if it is needed.
    ''' </summary>
    Public MustOverride Sub UserGroupInsert(ByVal S As Ws_UserGroup)
    Public MustOverride Function UserGroupSelect(ByVal ids As Integer) As Ws_UserGroup
    Public MustOverride Sub UserGroupUpdate(ByVal S As Ws_UserGroup)
    ''' <summary>
    ''' Takes a Short T alongside the id. The same id-plus-Short shape recurs in UserDeleteClass,
    ''' BookClassDelete and EssayClassDelete.
    ''' </summary>
    Public MustOverride Sub UserGroupDelete(ByVal ids As Integer, ByVal T As Short)
    Public MustOverride Function UserGroupSelectAll() As DataTable
    ''' <summary>
    ''' Types is a Short, the same width as the T argument of UserGroupDelete.
    ''' </summary>
    Public MustOverride Function UserGroupSelectByType(ByVal Types As Short) As DataTable

    ''' <summary>
    ''' A user is held as two objects, Ws_UserPro and Ws_UserProInfo. Insert and update take both in
    ''' one call, while reading is split between UserSelect and UserInfoSelect.
    ''' </summary>
    Public MustOverride Sub UserInsert(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo)
    ''' <summary>
    ''' User ids are Long, while group ids are Integer. UserMoveGroup keeps that split, so keep
    ''' these widths when adding members.
    ''' </summary>
    Public MustOverride Function UserSelect(ByVal ids As Long) As Ws_UserPro
    ''' <summary>
    ''' wheres is a raw String filter built by the caller. The result is a DataTable of rows, not
    ''' Ws_UserPro objects.
    ''' </summary>
    Public MustOverride Function UserSelectByLot(ByVal wheres As String) As DataTable
    ''' <summary>
    ''' Returns the Ws_UserProInfo half. Load it with the same Long id as UserSelect when both
    ''' halves are needed for UserUpdate.
    ''' </summary>
    Public MustOverride Function UserInfoSelect(ByVal ids As Long) As Ws_UserProInfo
    Public MustOverride Sub UserUpdate(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo)
    ''' <summary>
    ''' Takes the password as a plain String. The Class form below adds a Short T, as
    ''' UserCheckLockClass and UserDeleteClass do.
    ''' </summary>
    Public MustOverride Sub UserPassChang(ByVal id As Long, ByVal PassWord As String)
    Public MustOverride Sub UserPassChangClass(ByVal id As Long, ByVal PassWord As String, ByVal T As Short)
    ''' <summary>
    ''' GroupID is an Integer, the width of the group ids in UserGroupSelect, while the user id
    ''' stays Long.
    ''' </summary>
    Public MustOverride Sub UserMoveGroup(ByVal ids As Long, ByVal GroupID As Integer)
    Public MustOverride Sub UserCheckLock(ByVal ids As Long, ByVal Lock As Boolean)
    ''' <summary>
    ''' Lock is a Boolean, so one call both locks and unlocks. This form adds the Short T to
    ''' UserCheckLock's parameters.
    ''' </summary>
    Public MustOverride Sub UserCheckLockClass(ByVal ids As Long, ByVal Lock As Boolean, ByVal T As Short)
    Public MustOverride Sub UserDelete(ByVal ids As Long)
    ''' <summary>
    ''' Both delete forms take a Long user id. This one adds the Short T that separates it from
    ''' UserDelete.
    ''' </summary>
    Public MustOverride Sub UserDeleteClass(ByVal ids As Long, ByVal T As Short)
    '审核
    Public MustOverride Sub UserTempRegDelete(ByVal ids As Integer)
    ''' <summary>
    ''' Pending registrations use Integer ids, not the Long ids that users have.
    ''' </summary>
    Public MustOverride Function UserTempRegSelect(ByVal ids As Integer) As Ws_UserTempReg
    ''' <summary>
    ''' Takes the pending registration's Integer id and an Integer groupid, so a group must be
    ''' chosen at the moment of the check.
    ''' </summary>
    Public MustOverride Sub UserTempRegCheck(ByVal ids As Integer, ByVal groupid As Integer)
    '短消息
    Public MustOverride Sub UserMegInsert(ByVal M As Ws_UserMeg)

    '板块权限
    Public MustOverride Function SysPowerDataSelect(ByVal ids As Integer) As Ws_SysPowerData
    ''' <summary>
    ''' Returns every row as a DataTable, while SysPowerDataSelect returns one Ws_SysPowerData for
    ''' an Integer id.
    ''' </summary>
    Public MustOverride Function SysPowerDataSelectAll() As DataTable
    Public MustOverride Sub SysPowerDataInsert(ByVal M As Ws_SysPowerData)
    Public MustOverride Sub SysPowerDataUpdate(ByVal M As Ws_SysPowerData)
    Public MustOverride Sub SysPowerDataDelete(ByVal ids As Integer)
    ''' <summary>
    ''' Assign is a Boolean passed with the Integer dataid, and the result comes back as a
    ''' DataTable.
    ''' </summary>
    Public MustOverride Function SysPowerDataEssaySelect(ByVal dataid As Integer, ByVal Assign As Boolean) As DataTable
    ''' <summary>
    ''' Takes only an Integer id and returns nothing.
    ''' </summary>
    Public MustOverride Sub SysPowerDataEssayDeleteByUpdate(ByVal ids As Integer)
    ''' <summary>
    ''' Inserts one Ws_SysPowerDataEssay per call, so several rows need several calls.
    ''' </summary>
    Public MustOverride Sub SysPowerDataEssayInsert(ByVal M As Ws_SysPowerDataEssay)

    '权限模块
    Public MustOverride Function SysPowerPartSelectAll() As DataTable
    Public MustOverride Function SysPowerPartSelect(ByVal ids As Integer) As Ws_SysPowerPart
    Public MustOverride Sub SysPowerPartInsert(ByVal M As Ws_SysPowerPart)
    Public MustOverride Sub SysPowerPartUpdate(ByVal M As Ws_SysPowerPart)
    Public MustOverride Sub SysPowerPartDelete(ByVal ids As Integer)
    ''' <summary>
    ''' The Forum, Run and Other groups below share one shape: Select returns a String, Delete takes
    ''' an Integer id, and Insert takes one object.
    ''' </summary>
    Public MustOverride Function SysPowerPartForumSelect(ByVal ids As Integer) As String
    Public MustOverride Sub SysPowerPartForumDelete(ByVal ids As Integer)
    Public MustOverride Sub SysPowerPartForumInsert(ByVal M As Ws_SysPowerPartForum)
    ''' <summary>
    ''' Returns a String, as SysPowerPartForumSelect does, so the caller reads whatever structure
    ''' the text carries.
    ''' </summary>
    Public MustOverride Function SysPowerPartRunSelect(ByVal ids As Integer) As String
    Public MustOverride Sub SysPowerPartRunDelete(ByVal ids As Integer)
    Public MustOverride Sub SysPowerPartRunInsert(ByVal M As Ws_SysPowerPartRun)
    ''' <summary>
    ''' Follows the same String-returning shape as the Forum and Run selects above.
    ''' </summary>
    Public MustOverride Function SysPowerPartOtherSelect(ByVal ids As Integer) As String
    Public MustOverride Sub SysPowerPartOtherDelete(ByVal ids As Integer)
    Public MustOverride Sub SysPowerPartOtherInsert(ByVal M As Ws_SysPowerPartOther)

    '站站权限
    Public MustOverride Function SysPowerStationSelect(ByVal ids As Integer) As Ws_SysPowerStation
    ''' <summary>
    ''' Only select and update are declared for stations, and both use Integer ids.
    ''' </summary>
    Public MustOverride Sub SysPowerStationUpdate(ByVal M As Ws_SysPowerStation)

    '书库权限
    Public MustOverride Function SysPowerDataBookSelectAll() As DataTable
    ''' <summary>
    ''' Overloads the parameterless SysPowerDataBookSelectAll. Passing a Long userid selects this
    ''' form at compile time.
    ''' </summary>
    Public MustOverride Function SysPowerDataBookSelectAll(ByVal userid As Long) As DataTable
    Public MustOverride Sub SysPowerDataBookInsert(ByVal M As Ws_SysPowerDataBook)
    ''' <summary>
    ''' Keyed by a Long userid, unlike the Integer ids that the other data-power deletes take.
    ''' </summary>
    Public MustOverride Sub SysPowerDataBookDeleteByUpdate(ByVal userid As Long)

    '权限判断
    Public MustOverride Function SysPowerForumSelectTree(ByVal Groupid As Integer) As String
    ''' <summary>
    ''' Groupid is a String here and in the book and essay checks below, though
    ''' SysPowerForumSelectTree takes an Integer, so callers must convert between them.
    ''' </summary>
    Public MustOverride Function SysPowerForumTwoSelectTree(ByVal Tid As Integer, ByVal Groupid As String) As String
    ''' <summary>
    ''' This is a Sub, so it gives back no value. SysPowerOtherCheck, by contrast, returns its
    ''' outcome as a Boolean.
    ''' </summary>
    Public MustOverride Sub SysPowerRunCheck(ByVal Runs As String, ByVal InfoSys As SysInfo)
    ''' <summary>
    ''' Takes only the Runs String, with no SysInfo, and returns a Boolean, where SysPowerRunCheck
    ''' returns nothing.
    ''' </summary>
    Public MustOverride Function SysPowerOtherCheck(ByVal Runs As String) As Boolean
    ''' <summary>
    ''' Groupid is a String while Userid is a Long. BookID is an Integer, like the book ids
    ''' elsewhere.
    ''' </summary>
    Public MustOverride Sub SysPowerDataBookCheckAndInstall(ByVal BookID As Integer, ByVal BookTitle As String, ByVal Groupid As String, ByVal Userid As Long)
    ''' <summary>
    ''' A Sub with a SysInfo argument and no result, so the caller learns of a failure only through
    ''' an exception.
    ''' </summary>
    Public MustOverride Sub SysPowerDataBookCheck(ByVal BookID As Integer, ByVal Groupid As String, ByVal Userid As Long, ByVal InfoSys As SysInfo)
    ''' <summary>
    ''' Both the SqlStr input and the String result are text whose form the implementation sets.
    ''' </summary>
    Public MustOverride Function SysPowerDataBooksCheck(ByVal SqlStr As String, ByVal Groupid As String, ByVal Userid As Long) As String

    ''' <summary>
    ''' EssayID is an Integer here, although EssaySelect and EssayDelete take Long essay ids. A Long
    ''' id above Integer.MaxValue cannot be passed without an overflow.
    ''' </summary>
    Public MustOverride Sub SysPowerDataEssayMe(ByVal EssayID As Integer, ByVal UserID As Long, ByVal InfoSys As SysInfo)
    ''' <summary>
    ''' Also takes an Integer EssayID, so the same narrowing from Long applies.
    ''' </summary>
    Public MustOverride Sub SysPowerDataEssayCheck(ByVal EssayID As Integer, ByVal Groupid As String, ByVal InfoSys As SysInfo)
    ''' <summary>
    ''' Takes a SqlStr and a Groupid like SysPowerDataBooksCheck, but has no Userid argument.
    ''' </summary>
    Public MustOverride Function SysPowerDataEssaysCheck(ByVal SqlStr As String, ByVal Groupid As String) As String

    '专区
    Public MustOverride Sub SpecialInsert(ByVal S As Ws_Special)
    ''' <summary>
    ''' Returns one Ws_Special for an Integer id.
    ''' </summary>
    Public MustOverride Function SpecialSelect(ByVal ids As Integer) As Ws_Special
    Public MustOverride Sub SpecialUpdate(ByVal S As Ws_Special)
    Public MustOverride Sub SpecialDelete(ByVal ids As Integer)
    ''' <summary>
    ''' States is a Boolean filter, and the result is a DataTable rather than Ws_Special objects.
    ''' </summary>
    Public MustOverride Function SpecialSelectAll(ByVal States As Boolean) As DataTable


    '========================小说管理==================================
    '小说分类
    Public MustOverride Sub BookClassDelete(ByVal id As Integer, ByVal T As Short)
    Public MustOverride Sub BookClassUpdate(ByVal BookClass As Ws_BookClass)
    ''' <summary>
    ''' Returns an Integer, while EssayClassInsert is a Sub. The book class insert is the only one
    ''' of the two that hands back a value.
    ''' </summary>
    Public MustOverride Function BookClassInsert(ByVal BookClass As Ws_BookClass) As Integer
    ''' <summary>
    ''' Takes no filter and returns the classes as a DataTable.
    ''' </summary>
    Public MustOverride Function BookClassSelect() As DataTable

    '小说资料
    Public MustOverride Function BookInsert(ByVal Books As Ws_BookList, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Integer
    ''' <summary>
    ''' Takes a bare Integer bid, the same type that BookInsert returns.
    ''' </summary>
    Public MustOverride Sub BookInsert2(ByVal bid As Integer)

    Public MustOverride Function BookSelect(ByVal id As Integer) As Ws_BookList
    ''' <summary>
    ''' Has the same Integer id and Ws_BookList result as BookSelect, but it is a separate override,
    ''' so the two may return different things for one id.
    ''' </summary>
    Public MustOverride Function BookSelectChecks(ByVal id As Integer) As Ws_BookList
    ''' <summary>
    ''' Book ids are Integer throughout this contract, while chapter and volume ids are Long.
    ''' </summary>
    Public MustOverride Sub BookDelete(ByVal id As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
    ''' <summary>
    ''' Takes only the Ws_BookList, without the SysInfo and BookInfo that BookInsert and BookDelete
    ''' require.
    ''' </summary>
    Public MustOverride Sub BookUpdate(ByVal Books As Ws_BookList)
    ''' <summary>
    ''' OnOff is a Boolean, so one call sets either state.
    ''' </summary>
    Public MustOverride Sub BookCheckOnOff(ByVal id As Integer, ByVal OnOff As Boolean, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
    ''' <summary>
    ''' Takes the same argument type as BookUpdate but is a separate override.
    ''' </summary>
    Public MustOverride Sub BookHtmlPathUpdate(ByVal Books As Ws_BookList)
    Public MustOverride Function BookSearch(ByVal title As String) As DataTable
    Public MustOverride Function BookSelectByClass(ByVal Wheres As String) As DataTable
    ''' <summary>
    ''' Where is a raw String built by the caller, as Wheres is in BookSelectByClass.
    ''' </summary>
    Public MustOverride Function BookSelectByLot(ByVal Where As String) As DataTable
    ''' <summary>
    ''' Takes Groupid as an Integer here, while the SysPowerDataBook checks take Groupid as a
    ''' String.
    ''' </summary>
    Public MustOverride Function BookSelectByTree(ByVal Groupid As Integer, ByVal Userid As Long) As DataTable

    '小说电子书
    Public MustOverride Sub BookDeleteEbook(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
    ''' <summary>
    ''' Takes only the BookID, without the SysInfo and BookInfo that BookDeleteEbook needs.
    ''' </summary>
    Public MustOverride Sub BookDeleteOther(ByVal BookID As Integer)
    '小说图片
    Public MustOverride Sub BookUpdateImg(ByVal BookID As Integer, ByVal ImgUrl As String)
    '小说转移
    Public MustOverride Sub BookMoveClass(ByVal BookID As Integer, ByVal ClassLevel As Short, ByVal NewClassid As Integer)
    '小说分卷
    Public MustOverride Sub BookVolumeInsert(ByVal BookVolume As Ws_BookVolume)
    Public MustOverride Sub BookVolumeUpdate(ByVal BookVolume As Ws_BookVolume)
    ''' <summary>
    ''' Volume ids are Long for select and delete, but BookVolumeSelectAll takes an Integer, the
    ''' width of a book id.
    ''' </summary>
    Public MustOverride Function BookVolumeSelect(ByVal ids As Long) As Ws_BookVolume
    Public MustOverride Function BookVolumeSelectAll(ByVal ids As Integer) As DataTable
    Public MustOverride Sub BookVolumeDelete(ByVal ids As Long)

    '小说章节
    Public MustOverride Function BookChapterSelect(ByVal ids As Long) As Ws_BookChapter
    ''' <summary>
    ''' Takes the chapter object rather than an id, so the chapter has to be loaded first, for
    ''' example through BookChapterSelect.
    ''' </summary>
    Public MustOverride Function BookChapterSelectText(ByVal b As Ws_BookChapter, ByVal InfoBook As BookInfo) As String
    ''' <summary>
    ''' Returns a Long chapter id, the width that BookChapterSelect accepts.
    ''' </summary>
    Public MustOverride Function BookChapterInsert(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Long
    Public MustOverride Sub BookChapterUpdate(ByVal Chapter As Ws_BookChapter, ByVal InfoBook As BookInfo)
    ''' <summary>
    ''' Deletes by the chapter object rather than by id, so the chapter has to be loaded first, as
    ''' for BookChapterSelectText.
    ''' </summary>
    Public MustOverride Sub BookChapterDelete(ByVal Chapter As Ws_BookChapter, ByVal InfoBook As BookInfo)
    ''' <summary>
    ''' id is an Integer, the book id width, rather than the Long width of chapter ids.
    ''' </summary>
    Public MustOverride Sub BookChapterDeleteAll(ByVal id As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)

    ''' <summary>
    ''' These members take SysInfo, BookInfo and UrlInfo as arguments, so the provider gets its
    ''' settings on each call. Callers must pass the current ones.
    ''' </summary>
    Public MustOverride Sub BookChapterCheckOnOff(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
    Public MustOverride Sub BookChapterTranTemp(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
    Public MustOverride Sub BookChapterVipTranText(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
    ''' <summary>
    ''' Takes ids rather than a chapter object: an Integer BookID and a Long ChapterID.
    ''' </summary>
    Public MustOverride Sub BookChapterTempTranTextShow(ByVal BookID As Integer, ByVal ChapterID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
    Public MustOverride Function BookChapterBySelectAll(ByVal ids As Integer) As DataTable
    ''' <summary>
    ''' ids is a Long volume id here, while BookChapterBySelectAll takes an Integer.
    ''' </summary>
    Public MustOverride Function BookChapterByVolumeSelectAll(ByVal ids As Long) As DataTable
    ''' <summary>
    ''' Adds a Vip Boolean to the Long volume id.
    ''' </summary>
    Public MustOverride Function BookChapterByVolumeSelect(ByVal ids As Long, ByVal Vip As Boolean) As DataTable
    Public MustOverride Function BookChapterAndVolumeSelectAll(ByVal ids As Integer) As DataTable

    Public MustOverride Function BookChapterAndVolumeListAll(ByVal ids As Integer, ByVal Vip As Boolean) As DataTable
    ''' <summary>
    ''' A single Boolean chooses between two cases, and the result is a DataTable.
    ''' </summary>
    Public MustOverride Function BookChapterByAllOffAndTemp(ByVal OffOrTemp As Boolean) As DataTable
    ''' <summary>
    ''' Has the same parameters as BookChapterAndVolumeListAll but is a separate override.
    ''' </summary>
    Public MustOverride Function BookChapterAndVolumeListAllWap(ByVal ids As Integer, ByVal Vip As Boolean) As DataTable
    ''' <summary>
    ''' warpath is a String path, and the Sub returns nothing.
    ''' </summary>
    Public MustOverride Sub BookChapterMakeXml(ByVal warpath As String, ByVal ids As Integer, ByVal Vip As Boolean)
    ''' <summary>
    ''' Has the same shape as BookChapterSelect, a Long id in and a Ws_BookChapter out, but is a
    ''' separate override.
    ''' </summary>
    Public MustOverride Function BookChapterMakeSelectInfo(ByVal ChapterID As Long) As Ws_BookChapter
    ''' <summary>
    ''' Takes a DataTable the caller already holds, along with the ids. BookChapterMakeHtml has the
    ''' same parameters without the DataTable.
    ''' </summary>
    Public MustOverride Function BookChapterMakeHtmlOne(ByVal Dt As DataTable, ByVal BookID As Integer, ByVal ChapterID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
    ''' <summary>
    ''' The result is a Short code whose values are set by the implementation.
    ''' BookChapterMakeHtmlOne, BookVolumeMakeHtml, BookReadAllMakeHtml and BookChmMake report the
    ''' same way.
    ''' </summary>
    Public MustOverride Function BookChapterMakeHtml(ByVal BookID As Integer, ByVal ChapterID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
    Public MustOverride Function BookVolumeMakeHtml(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
    Public MustOverride Function BookReadAllMakeHtml(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
    ''' <summary>
    ''' Among the Short-returning make calls, it alone takes no UrlInfo.
    ''' </summary>
    Public MustOverride Function BookChmMake(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Short


    '小说附件
    Public MustOverride Function BookAttachmentsSelectByChapter(ByVal chapterid As Long) As DataTable
    ''' <summary>
    ''' filetemp is a Boolean. The ids follow the widths used elsewhere: Long userid, Integer
    ''' bookid, Long chapterid.
    ''' </summary>
    Public MustOverride Function BookAttachmentsSelect(ByVal userid As Long, ByVal bookid As Integer, ByVal chapterid As Long, ByVal filetemp As Boolean) As DataTable
    Public MustOverride Sub BookAttachmentsInsert(ByVal Att As Ws_BookAttachments)
    ''' <summary>
    ''' Takes the attachment's Long id together with its url String, so the caller must know both.
    ''' </summary>
    Public MustOverride Sub BookAttachmentsDelete(ByVal id As Long, ByVal url As String)
    Public MustOverride Sub BookAttachmentsUpdateChapterInsert(ByVal Att As Ws_BookAttachments)

    '小说推荐
    Public MustOverride Sub BookReCommClassInsert(ByVal Rc As Ws_BookReCommClass)
    Public MustOverride Function BookReCommClassSelectAll() As DataTable
    ''' <summary>
    ''' Recommendation class ids are Integer.
    ''' </summary>
    Public MustOverride Function BookReCommClassSelect(ByVal ids As Integer) As Ws_BookReCommClass
    Public MustOverride Sub BookReCommClassUpdate(ByVal Rc As Ws_BookReCommClass)
    Public MustOverride Sub BookReCommClassDelete(ByVal ids As Integer)
    ''' <summary>
    ''' Takes one Ws_BookReComm, while the ids for select and delete are Integer.
    ''' </summary>
    Public MustOverride Sub BookReCommInsert(ByVal Rc As Ws_BookReComm)
    Public MustOverride Function BookReCommSelect(ByVal ids As Integer) As Ws_BookReComm
    Public MustOverride Sub BookReCommUpdate(ByVal Rc As Ws_BookReComm)
    Public MustOverride Sub BookReCommDelete(ByVal ids As Integer)
    '小说申请
    Public MustOverride Function BookApplyControlSelect(ByVal ids As Integer) As Ws_BookApplyControl
    Public MustOverride Sub BookApplyControlUpdate(ByVal M As Ws_BookApplyControl)
    Public MustOverride Sub BookApplyInsert(ByVal M As Ws_BookApply)
    Public MustOverride Function BookApplySelect(ByVal ids As Integer) As Ws_BookApply
    ''' <summary>
    ''' Takes an XmlPath String whatever OnOff is, so a path must be supplied even when OnOff is
    ''' False.
    ''' </summary>
    Public MustOverride Sub BookApplyUpdateCheck(ByVal id As Integer, ByVal OnOff As Boolean, ByVal XmlPath As String)
    Public MustOverride Sub BookApplyDelete(ByVal ids As Integer)
    '小说评论
    Public MustOverride Sub BookCommentDelete(ByVal ids As Long, ByVal InfoUser As UserInfo)
    Public MustOverride Sub BookCommentCheckOnOff(ByVal id As Long, ByVal OnOff As Boolean)
    ''' <summary>
    ''' Takes a UserInfo that CheckOnOff and CheckTop do not.
    ''' </summary>
    Public MustOverride Sub BookCommentCheckSoul(ByVal id As Long, ByVal OnOff As Boolean, ByVal InfoUser As UserInfo)
    Public MustOverride Sub BookCommentCheckTop(ByVal id As Long, ByVal OnOff As Boolean)
    '小说搜索
    Public MustOverride Sub BookSearchDeleteAll()
    ''' <summary>
    ''' Deletes by an Integer id, while BookSearchDeleteAll above takes no argument.
    ''' </summary>
    Public MustOverride Sub BookSearchDelete(ByVal ids As Integer)

    '电子书下载
    Public MustOverride Sub EbookDownInsert(ByVal M As Ws_EbookDown)
    ''' <summary>
    ''' filestate is an Integer here but a String in WebEbookDownSelect.
    ''' </summary>
    Public MustOverride Sub EbookDownDelete(ByVal bookid As Integer, ByVal filestate As Integer)


    '==============================文章相关=============================
    '文章分类
    Public MustOverride Sub EssayClassDelete(ByVal id As Integer, ByVal T As Short)
    Public MustOverride Sub EssayClassUpdate(ByVal EssayClass As Ws_EssayClass)
    ''' <summary>
    ''' A Sub, so no id comes back, unlike BookClassInsert.
    ''' </summary>
    Public MustOverride Sub EssayClassInsert(ByVal EssayClass As Ws_EssayClass)
    Public MustOverride Function EssayClassSelect() As DataTable
    '文章管理
    Public MustOverride Function EssayInsert(ByVal Essay As Ws_EssayList, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo) As Long
    ''' <summary>
    ''' Takes the EssayInfo settings but no SysInfo, unlike EssayInsert, which returns the new Long
    ''' essay id.
    ''' </summary>
    Public MustOverride Sub EssayUpdate(ByVal Essay As Ws_EssayList, ByVal InfoEssay As EssayInfo)
    ''' <summary>
    ''' Has the same parameters as EssayUpdate but is a separate override.
    ''' </summary>
    Public MustOverride Sub EssayUpdateRedact(ByVal M As Ws_EssayList, ByVal InfoEssay As EssayInfo)
    Public MustOverride Function EssaySelect(ByVal ids As Long) As Ws_EssayList
    Public MustOverride Function EssaySelectByClass(ByVal Wheres As String) As DataTable
    ''' <summary>
    ''' Takes the loaded essay object, as BookChapterSelectText takes a chapter, so EssaySelect
    ''' comes first.
    ''' </summary>
    Public MustOverride Function EssaySelectText(ByVal E As Ws_EssayList, ByVal InfoEssay As EssayInfo) As String
    ''' <summary>
    ''' The first parameter, ChapterID, is a Long like other essay ids. UserName is the one argument
    ''' that EssayTranTemp lacks.
    ''' </summary>
    Public MustOverride Sub EssayCheckOnOff(ByVal ChapterID As Long, ByVal UserName As String, ByVal OnOff As Boolean, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo, ByVal InfoUrl As UrlInfo)
    ''' <summary>
    ''' Takes the same ChapterID, SysInfo, EssayInfo and UrlInfo as EssayCheckOnOff, minus UserName.
    ''' </summary>
    Public MustOverride Sub EssayTranTemp(ByVal ChapterID As Long, ByVal OnOff As Boolean, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo, ByVal InfoUrl As UrlInfo)
    Public MustOverride Sub EssayDelete(ByVal ids As Long, ByVal InfoEssay As EssayInfo)
    Public MustOverride Function EssaySelectByLot(ByVal Where As String) As DataTable
    '文章文件
    Public MustOverride Function EssayAttachmentsSelectByChapterAll(ByVal ids As Long) As DataTable
    ''' <summary>
    ''' Takes two Long ids and a Boolean, while the book form also takes a chapterid.
    ''' </summary>
    Public MustOverride Function EssayAttachmentsSelect(ByVal userid As Long, ByVal essayid As Long, ByVal filetemp As Boolean) As DataTable
    Public MustOverride Sub EssayAttachmentsInsert(ByVal Att As Ws_EssayAttachments)
    Public MustOverride Sub EssayAttachmentsDelete(ByVal id As Long, ByVal url As String)
    Public MustOverride Sub EssayAttachmentsUpdateChapter(ByVal Att As Ws_EssayAttachments)
    '生成静态
    Public MustOverride Function EssayMakeHtml(ByVal ID As Long, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo, ByVal InfoUrl As UrlInfo) As Short
    '文章评论
    Public MustOverride Sub EssayCommentCheckOnOff(ByVal ids As Long, ByVal OnOff As Boolean)
    ''' <summary>
    ''' Takes a Long id and a UserInfo, matching BookCommentDelete.
    ''' </summary>
    Public MustOverride Sub EssayCommentDelete(ByVal ids As Long, ByVal InfoUser As UserInfo)
    Public MustOverride Sub EssayCommentCheckSoul(ByVal id As Long, ByVal OnOff As Boolean, ByVal InfoUser As UserInfo)
    Public MustOverride Sub EssayCommentCheckTop(ByVal id As Long, ByVal OnOff As Boolean)
    '文章推荐
    Public MustOverride Sub EssayReCommClassInsert(ByVal M As Ws_EssayReCommClass)
    Public MustOverride Sub EssayReCommClassUpdate(ByVal M As Ws_EssayReCommClass)
    Public MustOverride Sub EssayReCommClassDelete(ByVal ids As Integer)
    Public MustOverride Function EssayReCommClassSelect(ByVal ids As Integer) As Ws_EssayReCommClass
    Public MustOverride Function EssayReCommClassSelectAll() As DataTable

    ''' <summary>
    ''' Essay recommendation ids are Integer, while essay ids are Long.
    ''' </summary>
    Public MustOverride Sub EssayReCommDelete(ByVal ids As Integer)
    Public MustOverride Sub EssayReCommInsert(ByVal M As Ws_EssayReComm)

    '==========================作者文集=================================
    '作者文集分类
    Public MustOverride Sub AuthorCorpusClassInsert(ByVal M As Ws_AuthorCorpusClass)
    Public MustOverride Sub AuthorCorpusClassUpdate(ByVal M As Ws_AuthorCorpusClass)
    ''' <summary>
    ''' Deletion takes the owning userid along with the class id.
    ''' </summary>
    Public MustOverride Sub AuthorCorpusClassDeleteByUser(ByVal ids As Integer, ByVal userid As Long)
    Public MustOverride Function AuthorCorpusClassSelect(ByVal ids As Integer) As Ws_AuthorCorpusClass
    ''' <summary>
    ''' Takes the owner's Long userids and returns a DataTable.
    ''' </summary>
    Public MustOverride Function AuthorCorpusClassSelectAll(ByVal userids As Long) As DataTable
    '作者文集
    Public MustOverride Sub AuthorCorpusCheckOnOff(ByVal ids As Integer, ByVal OnOff As Boolean)
    Public MustOverride Sub AuthorCorpusInsert(ByVal M As Ws_AuthorCorpus)
    Public MustOverride Sub AuthorCorpusUpdate(ByVal M As Ws_AuthorCorpus)
    ''' <summary>
    ''' Takes an Integer id and a Boolean, like AuthorCorpusCheckOnOff, but is a separate override.
    ''' </summary>
    Public MustOverride Sub AuthorCorpusCheckJ(ByVal ids As Integer, ByVal OnOff As Boolean)
    Public MustOverride Function AuthorCorpusSelect(ByVal ids As Integer) As Ws_AuthorCorpus
    ''' <summary>
    ''' Looks a corpus up by a Long user id, while AuthorCorpusSelect takes an Integer id.
    ''' </summary>
    Public MustOverride Function AuthorCorpusSelectByUser(ByVal ids As Long) As Ws_AuthorCorpus
    ''' <summary>
    ''' Deletes by the Integer corpus id alone, with no userid check in the signature.
    ''' </summary>
    Public MustOverride Sub AuthorCorpusDelete(ByVal ids As Integer)
    '==========================公告管理========================

    Public MustOverride Function NewsClassSelect() As DataTable
    Public MustOverride Sub NewsClassDelete(ByVal ids As Integer)
    Public MustOverride Sub NewsClassInsert(ByVal M As Ws_NewsClass)
    Public MustOverride Sub NewsClassUpdate(ByVal M As Ws_NewsClass)
    '公告
    Public MustOverride Function NewsSelect(ByVal ids As Integer) As Ws_News
    Public MustOverride Sub NewsInsert(ByVal M As Ws_News)
    Public MustOverride Sub NewsUpdate(ByVal M As Ws_News)
    Public MustOverride Sub NewsDelete(ByVal ids As Integer)
    ''' <summary>
    ''' OnOff is a Boolean, so one call sets either state.
    ''' </summary>
    Public MustOverride Sub NewsCheckOnOff(ByVal ids As Integer, ByVal OnOff As Boolean)

    '==========================皮肤管理=================================
    Public MustOverride Sub SkinInsert(ByVal M As Ws_Skin)
    Public MustOverride Function SkinSelect(ByVal ids As Integer) As Ws_Skin
    Public MustOverride Function SkinSelectAll() As DataTable
    ''' <summary>
    ''' tid is an Integer and fo is a Short, while WebSkinSelect takes its Fo as a Boolean.
    ''' </summary>
    Public MustOverride Function SkinSelectCAll(ByVal tid As Integer, ByVal fo As Short) As DataTable
    Public MustOverride Sub SkinUpdate(ByVal M As Ws_Skin)
    Public MustOverride Sub SkinDelete(ByVal ids As Integer)

    '==========================采集管理=================================

    '采集
    Public MustOverride Sub GetDataDelete(ByVal ids As Integer)
    Public MustOverride Function GetDataSelect(ByVal ids As Integer) As Ws_GetData
    Public MustOverride Function GetDataSelectAll() As DataTable
    Public MustOverride Sub GetDataInsert(ByVal M As Ws_GetData)
    Public MustOverride Sub GetDataUpdate(ByVal M As Ws_GetData)
    Public MustOverride Sub GetDataBookDelete(ByVal ids As Integer)
    Public MustOverride Sub GetDataBookInsert(ByVal M As Ws_GetDataBook)
    Public MustOverride Sub GetDataBookUpdate(ByVal M As Ws_GetDataBook)
    Public MustOverride Function GetDataBookSelect(ByVal ids As Integer) As Ws_GetDataBook
    ''' <summary>
    ''' Takes fourteen parameters and returns a Short code, like the make calls. NewChapterID and
    ''' NewNclass are Strings while OldChapterid and OldNclassid are Longs, so callers convert
    ''' between the two forms.
    ''' </summary>
    Public MustOverride Function GetDataBook(ByVal UserID As Long, ByVal Gd As Ws_GetData, ByVal Gb As Ws_GetDataBook, ByVal NewChapterID As String, ByVal NewChapterTitle As String, ByVal NewNclass As String, ByVal OldChapterid As Long, ByVal OldNclassid As Long, ByVal AutoMake As Boolean, ByVal GetImg As Boolean, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo, ByVal InfoCollect As CollectInfo) As Short

    '规则
    Public MustOverride Sub GetDataRuleInsert(ByVal M As Ws_GetDataRule)
    Public MustOverride Sub GetDataRuleUpdate(ByVal M As Ws_GetDataRule)
    Public MustOverride Sub GetDataRuleDelete(ByVal ids As Integer)
    Public MustOverride Function GetDataRuleSelectAll() As DataTable
    Public MustOverride Function GetDataRuleSelect(ByVal ids As Integer) As Ws_GetDataRule

    ''' <summary>
    ''' BookTitle is typed Object, so any value can be passed in, and the implementation decides how
    ''' to read it.
    ''' </summary>
    Public MustOverride Function GetDataRuleCheckNewBook(ByVal BookTitle As Object) As Integer
    ''' <summary>
    ''' Takes and returns a Ws_BookList, so the caller should use the returned object rather than
    ''' assume the one passed in was changed.
    ''' </summary>
    Public MustOverride Function GetDataRuleCheckBookClass(ByVal M As Ws_BookList) As Ws_BookList
    Public MustOverride Sub GetDataRuleBookInsert(ByVal M As Ws_GetDataRuleBook)
    Public MustOverride Sub GetDataRuleBookDelete(ByVal ids As Integer)
    Public MustOverride Sub GetDataRuleBookCheck(ByVal ids As Integer, ByVal OnOff As Boolean)
    ''' <summary>
    ''' Returns a Boolean for a ruleid and bookid pair, both Integers.
    ''' </summary>
    Public MustOverride Function GetDataRuleBookSelectCheck(ByVal ruleid As Integer, ByVal bookid As Integer) As Boolean
    Public MustOverride Function GetDataRuleBookSelect(ByVal ids As Integer) As Ws_GetDataRuleBook
    Public MustOverride Sub GetDataRuleBookUpdate(ByVal M As Ws_GetDataRuleBook)

    ''' <summary>
    ''' The argument order is bookid then ruleid, the reverse of GetDataRuleBookSelectCheck. Both
    ''' are Integers, so swapped arguments compile without error.
    ''' </summary>
    Public MustOverride Function GetDataRuleChapterSelect(ByVal bookid As Integer, ByVal ruleid As Integer) As DataTable
    Public MustOverride Sub GetDataRuleChapterInsert(ByVal M As Ws_GetDataRuleChapter)
    ''' <summary>
    ''' Returns a String for an Integer id.
    ''' </summary>
    Public MustOverride Function GetDataRuleBookVolumeSelectTop(ByVal ids As Integer) As String
    '日志
    Public MustOverride Sub GetDataRuleErrLogInsert(ByVal ErrText As String)
    Public MustOverride Sub GetDataRuleErrLogDelete(ByVal ids As Integer)
    ''' <summary>
    ''' Takes no arguments, while GetDataRuleErrLogDelete takes an Integer id.
    ''' </summary>
    Public MustOverride Sub GetDataRuleErrLogDeleteAll()

    ''' <summary>
    ''' Returns a Long, the width of a chapter id, like BookChapterInsert. ImgList is an untyped
    ''' ArrayList, so its element type is not checked at compile time.
    ''' </summary>
    Public MustOverride Function GetDataBookChapterInsert(ByVal B As Ws_BookList, ByVal M As Ws_BookChapter, ByVal ImgState As Boolean, ByVal ImgList As ArrayList, ByVal GetImg As Boolean, ByVal UserID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Long
    ''' <summary>
    ''' Takes four Strings in a row, HostUrl, ImgUrl, SavePath and FileName, so passing them in the
    ''' wrong order compiles without error.
    ''' </summary>
    Public MustOverride Sub GetDataDownImg(ByVal HostUrl As String, ByVal ImgUrl As String, ByVal SavePath As String, ByVal FileName As String)

    '=========================友情连接=================================
    Public MustOverride Sub FriendLinkInsert(ByVal M As Ws_FriendLink)
    Public MustOverride Sub FriendLinkUpdate(ByVal M As Ws_FriendLink)
    Public MustOverride Function FriendLinkSelect(ByVal ids As Integer) As Ws_FriendLink
    Public MustOverride Sub FriendLinkDelete(ByVal ids As Integer)

    '==========================通知=================================
    Public MustOverride Sub AnnounceInsert(ByVal M As Ws_Announce)
    Public MustOverride Sub AnnounceUpdate(ByVal M As Ws_Announce)
    Public MustOverride Function AnnounceSelect(ByVal ids As Integer) As Ws_Announce
    Public MustOverride Sub AnnounceDelete(ByVal ids As Integer)

    '========================文字广告===================================
    Public MustOverride Sub AdsTextInsert(ByVal M As Ws_AdsText)
    Public MustOverride Sub AdsTextUpdate(ByVal M As Ws_AdsText)
    Public MustOverride Function AdsTextSelect(ByVal ids As Integer) As Ws_AdsText
    Public MustOverride Sub AdsTextDelete(ByVal ids As Integer)
    '========================投票===================================
    '问卷调查管理

    Public MustOverride Sub AdsTouInsert(ByVal M As Ws_AdsTou)
    Public MustOverride Sub AdsTouUpdate(ByVal M As Ws_AdsTou)
    Public MustOverride Function AdsTouSelect(ByVal ids As Integer) As Ws_AdsTou
    Public MustOverride Sub AdsTouDelete(ByVal ids As Integer)
    '投票管理
    Public MustOverride Function VoteListInsert(ByVal M As Ws_VoteList) As Integer
    ''' <summary>
    ''' VoteListInsert returns an Integer, while VoteTextInsert is a Sub.
    ''' </summary>
    Public MustOverride Sub VoteListUpdate(ByVal M As Ws_VoteList)
    Public MustOverride Function VoteListSelect(ByVal ids As Integer) As Ws_VoteList
    Public MustOverride Sub VoteListDelete(ByVal ids As Integer)
    ''' <summary>
    ''' Takes an Integer and returns a DataTable.
    ''' </summary>
    Public MustOverride Function VoteTextSelect(ByVal ids As Integer) As DataTable
    Public MustOverride Sub VoteTextInsert(ByVal M As Ws_VoteText)
    Public MustOverride Sub VoteTextUpdate(ByVal M As Ws_VoteText)
    Public MustOverride Sub VoteTextDelete(ByVal ids As Integer)

    ''' <summary>
    ''' Author comments are deleted by an Integer id.
    ''' </summary>
    Public MustOverride Sub AuthorCommentDelete(ByVal ids As Integer)
    ''' <summary>
    ''' Pay ids are Strings, unlike the numeric ids used elsewhere. WebUserPayCheck takes its PayId
    ''' the same way.
    ''' </summary>
    Public MustOverride Sub UserPayCheckOnOff(ByVal payid As String, ByVal OnOff As Boolean, ByVal UserMoneyTranVip As Short)
    Public MustOverride Function BookApplyCheckMaxNum(ByVal ids As Integer) As Integer
    ''' <summary>
    ''' Returns a Short code for two Integer ids.
    ''' </summary>
    Public MustOverride Function BookApplyControlCheck(ByVal ids As Integer, ByVal rid As Integer) As Short


    '==========================小说排行=================================
    Public MustOverride Function WebBookListTop(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    ''' <summary>
    ''' OrderFields and Wheres are both Strings, and they sit in the same positions across these top
    ''' lists, so swapped arguments compile without error.
    ''' </summary>
    Public MustOverride Function WebBookListTopHit(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopReComm(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    ''' <summary>
    ''' Takes no OrderFields parameter, so the ordering is left to the implementation.
    ''' </summary>
    Public MustOverride Function WebBookListTopSave(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopNew(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopSort(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopSq(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopRank(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopRankCalvanor(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopUpdate(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable

    Public MustOverride Function WebBookListTopUpdateVip(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable

    ''' <summary>
    ''' Takes a Long Userid and an Integer TopNum.
    ''' </summary>
    Public MustOverride Function WebBookListTopAuthor(ByVal Userid As Long, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopCorpus(ByVal Userid As Long) As DataTable
    ''' <summary>
    ''' Takes only a TopNum, with no filter string.
    ''' </summary>
    Public MustOverride Function WebBookListTopTicket(ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebBookListTopPk(ByVal TopNum As Integer) As DataTable
    '读取小说资料
    Public MustOverride Function WebBookClassSelect(ByVal ids As Integer) As Ws_BookClass
    Public MustOverride Function WebBookSelect(ByVal id As Integer) As Ws_BookList
    ''' <summary>
    ''' Looks a book up by the py String rather than by id.
    ''' </summary>
    Public MustOverride Function WebBookSelectByPy(ByVal py As String) As Ws_BookList
    '读取章节资料
    Public MustOverride Function WebBookChapterSelect(ByVal Chapterid As Long) As Ws_BookChapter
    Public MustOverride Function WebBookChapterSelectViperead(ByVal Chapterid As Long, ByVal Userid As Long) As Ws_BookChapter
    ''' <summary>
    ''' Returns a String for a Long Chapterid.
    ''' </summary>
    Public MustOverride Function WebBookChapterSelectVipKey(ByVal Chapterid As Long) As String
    ''' <summary>
    ''' Uid is the user's Long id, and the result is a Boolean.
    ''' </summary>
    Public MustOverride Function WebBookVipChapterCheckOrder(ByVal Chapterid As Long, ByVal Uid As Long) As Boolean

    Public MustOverride Function WebBookChapterSelectTxtNum(ByVal Chapterid As Long) As Ws_BookChapter
    '读取评论
    Public MustOverride Function WebBookComment(ByVal bookid As Integer, ByVal topnum As Integer, ByVal Top As Boolean) As DataTable
    Public MustOverride Sub WebBookCommentInsert(ByVal M As Ws_BookComment, ByVal InfoUser As UserInfo)
    '读取收费章节
    Public MustOverride Function WebBookVipChapterSelectByRead(ByVal userid As Long, ByVal ids As Long) As Ws_BookVipChapter
    Public MustOverride Function WebBookVipChapterSelect(ByVal bookid As Integer) As DataTable
    ''' <summary>
    ''' BuyID is a String, while bookid is an Integer.
    ''' </summary>
    Public MustOverride Function WebBookVipChapterSelectOrder(ByVal bookid As Integer, ByVal BuyID As String) As DataTable
    Public MustOverride Function WebBookVipChapterSelectOrderNoBuyAll(ByVal bookid As Integer, ByVal userid As Long) As DataTable
    '小说搜索
    Public MustOverride Sub WebBookSearchInsert(ByVal searchkey As String)
    Public MustOverride Sub WebBookUpdateHits(ByVal ids As Integer)
    ''' <summary>
    ''' State is an Integer here.
    ''' </summary>
    Public MustOverride Sub EbookMakeInsert(ByVal bookid As Integer, ByVal State As Integer)
    '==========================文章排行=================================
    Public MustOverride Function WebEssayListTopNew(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebEssayListTopClassNew(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    ''' <summary>
    ''' The order here is Wheres, Orders, TopNum, while WebEssayListTopNclassHit takes OrderFields
    ''' first. The two String slots swap places between these calls.
    ''' </summary>
    Public MustOverride Function WebEssayListTopHits(ByVal Wheres As String, ByVal Orders As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebEssayListTopNclassHit(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebEssayListTopAuthor(ByVal Userid As Long, ByVal TopNum As Integer) As DataTable
    '文章内容
    Public MustOverride Function WebEssayListSelect(ByVal ids As Integer) As Ws_EssayList
    ''' <summary>
    ''' Takes an Integer id, narrower than the Long ids that EssaySelect and WebEssayLoadHits take.
    ''' </summary>
    Public MustOverride Function WebEssayClassSelect(ByVal ids As Integer) As Ws_EssayClass
    ''' <summary>
    ''' Returns a Long count for a Long id.
    ''' </summary>
    Public MustOverride Function WebEssayLoadHits(ByVal ids As Long) As Long
    Public MustOverride Function WebEssayLoadCommentCount(ByVal ids As Long) As Long
    Public MustOverride Sub WebEssayUpdateHits(ByVal ids As Long)
    '文章评论
    Public MustOverride Sub WebEssayCommentInsert(ByVal M As Ws_EssayComment, ByVal InfoUser As UserInfo)

    '==========================Ebook下载===================================
    Public MustOverride Function WebEbookDownSelect(ByVal bookid As Integer, ByVal size As Integer, ByVal filestate As String) As DataTable
    '===========================读取皮肤估对象=============================
    Public MustOverride Function WebSkinSelect(ByVal ids As Integer, ByVal Fo As Boolean) As Ws_Skin

    '=================作者文集================================
    Public MustOverride Function WebCorpusTopList(ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebCorpusReComList(ByVal TopNum As Integer) As DataTable
    ''' <summary>
    ''' Takes a Boolean along with the id, so one override serves both settings.
    ''' </summary>
    Public MustOverride Function WebAuthorCorpusSelect(ByVal ids As Integer, ByVal UpdateHits As Boolean) As Ws_AuthorCorpus
    Public MustOverride Function WebAuthorCorpusSelectByAuthorID(ByVal ids As Long) As Ws_AuthorCorpus
    Public MustOverride Function WebAuthorCorpusSelectJs(ByVal ids As Integer) As Ws_AuthorCorpus

    '========================专区排行=================================
    Public MustOverride Function WebSpecialSelect(ByVal ids As Integer) As Ws_Special
    Public MustOverride Function WebSpecialListTopNew(ByVal TopNum As Integer) As DataTable
    '==========================新闻===================================
    Public MustOverride Function WebNewsListTopNew(ByVal NclassID As Integer, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebNewsListTopNewText(ByVal NclassID As Integer) As DataTable
    Public MustOverride Function WebNewsSelect(ByVal ids As Integer) As Ws_News
    '==============================前台用户登陆=========================================
    Public MustOverride Function WebUserLoginCheckVip(ByVal id As Long) As Boolean
    Public MustOverride Function WebUserLoginCheck(ByVal UserName As String, ByVal PassWord As String) As Ws_UserPro
    ''' <summary>
    ''' Takes a Long id and a password String rather than a user name, and returns a Ws_UserPro.
    ''' </summary>
    Public MustOverride Function WebUserLoginCookies(ByVal ids As Long, ByVal PassWord As String) As Ws_UserPro
    Public MustOverride Sub WebUserLoginUpdateInfo(ByVal id As Long, ByVal UpOnOff As Boolean, ByVal LoginIP As String, ByVal InfoUser As UserInfo)
    '================================用户注册=============================================
    Public MustOverride Function WebUserRegterCheckName(ByVal username As String) As Boolean
    Public MustOverride Function WebUserRegterCheckBName(ByVal busername As String) As Boolean
    ''' <summary>
    ''' Returns a Long, the user id width.
    ''' </summary>
    Public MustOverride Function WebUserRegterInsert(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo, ByVal InfoSys As SysInfo, ByVal InfoUser As UserInfo) As Long
    ''' <summary>
    ''' uid and wid are both Long, so swapping them compiles without error.
    ''' </summary>
    Public MustOverride Sub WebUserProUpdateWid(ByVal uid As Long, ByVal wid As Long)
    '=================================找回密码============================================
    Public MustOverride Function WebUserProForgetPassSelect(ByVal UserName As String) As Ws_UserPro
    '===================================用户升级==========================================
    Public MustOverride Function WebUserGroupSelect(ByVal ids As Integer) As Ws_UserGroup
    Public MustOverride Function WebUserGroupSelectUp(ByVal ids As Integer) As Ws_UserGroup
    ''' <summary>
    ''' groupmoney is an Integer.
    ''' </summary>
    Public MustOverride Function WebUserGroupSelectUpMax(ByVal ids As Integer, ByVal groupmoney As Integer) As Ws_UserGroup
    Public MustOverride Sub WebUserGroupUp(ByVal ids As Long)
    Public MustOverride Sub WebUserGroupUpNoDecreaseMoney(ByVal ids As Long, ByVal groupid As Integer)
    Public MustOverride Sub WebUserUpdateBName(ByVal ids As Long, ByVal BuserName As String)
    '=================================用户资料=============================================
    Public MustOverride Function WebUserUpdateInfo(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo) As Short
    ''' <summary>
    ''' Sums is passed as a String, not a number.
    ''' </summary>
    Public MustOverride Sub WebUserUpdateSum(ByVal ids As Long, ByVal Sums As String)
    ''' <summary>
    ''' Returns a Short code, as WebUserUpdateInfo does.
    ''' </summary>
    Public MustOverride Function WebUserChangPass(ByVal ids As Long, ByVal OldPass As String, ByVal NewPass As String) As Short
    Public MustOverride Function WebUserSelect(ByVal ids As Long) As Ws_UserPro
    Public MustOverride Function WebUserInfoSelect(ByVal ids As Long) As Ws_UserProInfo
    ''' <summary>
    ''' The ordinary balance is read as a Single and the vip balance as an Integer.
    ''' WebUserVipMoneyToMoney and WebUserMoneyToVipMoney take Integer amounts.
    ''' </summary>
    Public MustOverride Function WebUserLoadMoney(ByVal id As Long) As Single
    ''' <summary>
    ''' Returns an Integer, a different type from the Single balance that WebUserLoadMoney returns.
    ''' </summary>
    Public MustOverride Function WebUserLoadVipMoney(ByVal id As Long) As Integer

    ''' <summary>
    ''' Moneys is a Single, the type WebUserLoadMoney returns, and a Boolean State is passed
    ''' alongside it.
    ''' </summary>
    Public MustOverride Sub WebUserMoneyUpdate(ByVal id As Long, ByVal Moneys As Single, ByVal State As Boolean)
    ''' <summary>
    ''' State is a Short here.
    ''' </summary>
    Public MustOverride Function WebUserTop(ByVal TopNum As Integer, ByVal State As Short) As DataTable

    Public MustOverride Sub WebUserVipMoneyToMoney(ByVal id As Long, ByVal VipMoney As Integer, ByVal VipTranClass As Integer)
    ''' <summary>
    ''' Has the same parameters in the same order as WebUserVipMoneyToMoney, so calling the wrong
    ''' one still compiles.
    ''' </summary>
    Public MustOverride Sub WebUserMoneyToVipMoney(ByVal id As Long, ByVal VipMoney As Integer, ByVal VipTranClass As Integer)

    '===============================个人书架===============================================
    Public MustOverride Function WebUserBookReCom(ByVal UserID As Long, ByVal BookID As Integer, ByVal InfoUser As UserInfo) As String
    ''' <summary>
    ''' Returns an Integer for a Long UserID.
    ''' </summary>
    Public MustOverride Function WebUserBookSaveLoadNum(ByVal UserID As Long) As Integer
    Public MustOverride Sub WebUserBookSaveDelete(ByVal userid As Long, ByVal bookid As Integer)
    ''' <summary>
    ''' Returns a Long for a user and book pair.
    ''' </summary>
    Public MustOverride Function WebUserBookSaveSelectMark(ByVal userid As Long, ByVal bookid As Integer) As Long
    ''' <summary>
    ''' Both this and WebUserBookMark take a Ws_UserBookSave and a GroupID and return a String.
    ''' </summary>
    Public MustOverride Function WebUserBookSave(ByVal M As Ws_UserBookSave, ByVal GroupID As Integer) As String
    Public MustOverride Function WebUserBookMark(ByVal M As Ws_UserBookSave, ByVal GroupID As Integer) As String
    Public MustOverride Function WebUserBookSaveSelect(ByVal userid As Long, ByVal GroupID As Integer) As DataTable
    ''' <summary>
    ''' Bookids is a single String rather than a list.
    ''' </summary>
    Public MustOverride Sub WebUserBookSaveUpdate(ByVal userid As Long, ByVal GroupID As Integer, ByVal Bookids As String)
    '==============================文章推荐=================================================
    Public MustOverride Function WebUserEssayReCom(ByVal UserID As Long, ByVal EssayID As Long, ByVal InfoUser As UserInfo) As String
    Public MustOverride Function WebUserBookCommentSelectTime(ByVal userid As Long) As Integer
    '=================================用户短消息=============================================
    Public MustOverride Function WebUserMegSelectNum(ByVal userid As Long) As Integer
    ''' <summary>
    ''' Returns a String, while UserMegInsert, which takes the same argument type, is a Sub.
    ''' </summary>
    Public MustOverride Function WebUserMegInsert(ByVal M As Ws_UserMeg) As String
    ''' <summary>
    ''' Takes both the Integer message id and the Long userid.
    ''' </summary>
    Public MustOverride Sub WebUserMegDelete(ByVal ids As Integer, ByVal userid As Long)
    Public MustOverride Function WebUserMegSelect(ByVal ids As Integer, ByVal userid As Long) As Ws_UserMeg

    '=================================用户购买=============================================
    Public MustOverride Function WebUserBookBuySelectOrderShow(ByVal userid As Long, ByVal chapterid As Long) As Boolean
    Public MustOverride Sub WebUserBookBuyInsert(ByVal M As Ws_UserBookBuy)
    '=================================用户充值=============================================
    Public MustOverride Sub WebUserPayInsert(ByVal M As Ws_UserPay)
    ''' <summary>
    ''' PayNum is a Single, the same type as the balance WebUserLoadMoney returns.
    ''' </summary>
    Public MustOverride Function WebUserPayCheck(ByVal PayId As String, ByVal PayNum As Single, ByVal Userid As Long, ByVal InfoUser As UserInfo) As Boolean
    Public MustOverride Function WebUserPaySelectAll(ByVal Userid As Long) As DataTable
    ''' <summary>
    ''' Returns a Single, matching the PayNum type of WebUserPayCheck.
    ''' </summary>
    Public MustOverride Function WebUserPaySelectSum(ByVal Userid As Long) As Single


    '=================================用户票数=============================================
    Public MustOverride Sub WebUserTicketLogInsert(ByVal M As Ws_UserTicketLog)
    Public MustOverride Function WebUserTicketSelect(ByVal Userid As Long) As Ws_UserTicket
    Public MustOverride Function WebUserTicketSelectLastMonthBuyMoney(ByVal userid As Long, ByVal bookid As Integer) As Integer
    Public MustOverride Function WebUserTicketSelectUserNowMonthVote(ByVal userid As Long, ByVal bookid As Integer) As Integer
    ''' <summary>
    ''' Takes a userid only, while the two calls above also take a bookid.
    ''' </summary>
    Public MustOverride Function WebUserTicketSelectUserLastMonthBuy(ByVal userid As Long) As Integer
    '========================================================作者评论
    Public MustOverride Sub WebAuthorCommentInsert(ByVal M As Ws_AuthorComment)
    Public MustOverride Function WebAuthorComment(ByVal Authorid As Long, ByVal TopNum As Integer) As DataTable
    Public MustOverride Function WebAuthorSelect(ByVal userid As Long) As Ws_UserPro
    ''' <summary>
    ''' Looks up the author by an Integer book id and returns a Ws_UserPro.
    ''' </summary>
    Public MustOverride Function WebAuthorSelectByBook(ByVal bid As Integer) As Ws_UserPro

    '=================================用户审核=============================================
    Public MustOverride Function WebUserTempRegInsert(ByVal M As Ws_UserTempReg) As Integer

    '==================================作者排行=================================================
    Public MustOverride Function WebAuthorTopList(ByVal Wheres As String, ByVal TopNum As Integer, ByVal InfoUser As UserInfo) As DataTable
    '==================================投票=================================================
    Public MustOverride Sub WebVoteSave(ByVal id As Integer, ByVal textid As String, ByVal userid As Long, ByVal InfoUser As UserInfo)
    Public MustOverride Function WebVoteListSelect(ByVal bookid As Integer) As Ws_VoteList
    Public MustOverride Function WebVoteListSelectByID(ByVal id As Integer) As Ws_VoteList
    Public MustOverride Function WebVoteTextSelect(ByVal voteid As Integer) As DataTable

    '================================广告金额计算==============================================================
    Public MustOverride Sub WebAdsCount(ByVal Userid As Long, ByVal AdsMoney As Single)

    Public MustOverride Sub WebUserPayMobInsert(ByVal M As Ws_UserPayMob)
    Public MustOverride Sub WebUserPayMobUpdateReport(ByVal M As Ws_UserPayMob)
    ''' <summary>
    ''' Returns a Boolean, and cardid is a String.
    ''' </summary>
    Public MustOverride Function WebUserPayMobUpdatePay(ByVal userid As Long, ByVal username As String, ByVal cardid As String, ByVal InfoUser As UserInfo) As Boolean

    Public MustOverride Sub WbInsert(ByVal M As Ws_Wb)
    Public MustOverride Function WbSelect(ByVal ids As Integer) As Ws_Wb
    ''' <summary>
    ''' Takes the user name and password as Strings and returns a Ws_Wb.
    ''' </summary>
    Public MustOverride Function WbSelectLoginCheck(ByVal username As String, ByVal userpass As String) As Ws_Wb
    Public MustOverride Sub WbDelete(ByVal ids As Integer)
    Public MustOverride Sub WbCheck(ByVal ids As Integer, ByVal onoff As Boolean)

    Public MustOverride Sub WbBookInsert(ByVal M As Ws_WbBook)
    Public MustOverride Sub WbBookDelete(ByVal ids As Integer)
    ''' <summary>
    ''' onoff is an Int32 here and in WbBookJCheck, not the Boolean that WbCheck takes.
    ''' </summary>
    Public MustOverride Sub WbBookCheck(ByVal ids As Integer, ByVal onoff As Int32)
    ''' <summary>
    ''' Takes the same Integer id and Int32 onoff as WbBookCheck, but is a separate override.
    ''' </summary>
    Public MustOverride Sub WbBookJCheck(ByVal ids As Integer, ByVal onoff As Int32)

End Class

End Namespace
