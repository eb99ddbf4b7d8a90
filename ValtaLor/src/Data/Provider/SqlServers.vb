Imports System.Data.SqlClient
Imports ValtaLor.Model

Namespace Data.Provider
''' <summary>
''' Runs data access against SQL Server as a subclass of Factory.Ws, so every member here overrides
''' one declared on Ws and callers reach it through the Ws type rather than by name.
''' Ws.CreateProvider builds the object with Activator.CreateInstance, which needs a public
''' parameterless constructor; this class declares none, so the implicit one serves. That path finds
''' the class by the WsProvider string through Type.GetType, which only searches the calling
''' assembly and the core library unless the name is assembly-qualified. The class is
''' NotInheritable, so any change in behaviour belongs here rather than in a further subclass.
''' </summary>
Public NotInheritable Class SqlServers
    Inherits Factory.Ws

    ''' <summary>
    ''' Reads the appSettings key EbaiSqlServer. Each call opens its own connection with it, since
    ''' Ws.Instance hands this one object to every caller and thread.
    ''' </summary>
    Private ReadOnly ConnectionString As String = System.Configuration.ConfigurationSettings.AppSettings("EbaiSqlServer")

    ''' <summary>
    ''' Each Overrides in this class must keep the exact name, parameter types and return type of
    ''' its member on Ws, because Overrides matches by signature; changing a parameter type here
    ''' without changing Ws stops the class from compiling rather than adding a new method.
    ''' </summary>
    Public Overrides Function PageCount(ByVal PageInation As PageInation) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageListView(ByVal PageInation As PageInation) As IDataReader
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageListViewTable(ByVal PageInation As PageInation) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageCountW(ByVal PageInation As PageInation, ByVal Wheres As String) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageListViewW(ByVal PageInation As PageInation, ByVal Wheres As String) As IDataReader
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageCountG(ByVal PageInation As PageInation, ByVal Wheres As String) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageListViewG(ByVal PageInation As PageInation, ByVal Wheres As String) As IDataReader
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageCountSort(ByVal PageInationSort As PageInationSort) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageListViewSort(ByVal PageInationSort As PageInationSort) As IDataReader
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageCountSortW(ByVal PageInationSort As PageInationSort, ByVal Wheres As String) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function PageListViewSortW(ByVal PageInationSort As PageInationSort, ByVal Wheres As String) As IDataReader
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub MakeXml(ByVal ids As Integer, ByVal FileName As String, ByVal Pname As String, ByVal SavePath As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetForumRunText(ByVal i As Integer, ByVal Classint As Short, ByVal DvNum As Integer, ByVal RunUrl As String, ByVal Title As String) As Object
        Throw New NotSupportedException()
    End Function
    Public Overrides Function NoContent(ByVal Classint As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WaterMark(ByVal NewFileName As String, ByVal FilesExtName As String, ByVal SavePath As String, ByVal DelNum As Short, ByVal TransparentState As Short, ByVal InfoSys As SysInfo) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub AdminLoginLogInsert(ByVal M As Ws_AdminLoginLog)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserGroupInsert(ByVal S As Ws_UserGroup)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function UserGroupSelect(ByVal ids As Integer) As Ws_UserGroup
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub UserGroupUpdate(ByVal S As Ws_UserGroup)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserGroupDelete(ByVal ids As Integer, ByVal T As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function UserGroupSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function UserGroupSelectByType(ByVal Types As Short) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub UserInsert(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function UserSelect(ByVal ids As Long) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Function UserSelectByLot(ByVal wheres As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function UserInfoSelect(ByVal ids As Long) As Ws_UserProInfo
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub UserUpdate(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserPassChang(ByVal id As Long, ByVal PassWord As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserPassChangClass(ByVal id As Long, ByVal PassWord As String, ByVal T As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserMoveGroup(ByVal ids As Long, ByVal GroupID As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserCheckLock(ByVal ids As Long, ByVal Lock As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserCheckLockClass(ByVal ids As Long, ByVal Lock As Boolean, ByVal T As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserDelete(ByVal ids As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserDeleteClass(ByVal ids As Long, ByVal T As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserTempRegDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function UserTempRegSelect(ByVal ids As Integer) As Ws_UserTempReg
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub UserTempRegCheck(ByVal ids As Integer, ByVal groupid As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserMegInsert(ByVal M As Ws_UserMeg)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerDataSelect(ByVal ids As Integer) As Ws_SysPowerData
        Throw New NotSupportedException()
    End Function
    Public Overrides Function SysPowerDataSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerDataInsert(ByVal M As Ws_SysPowerData)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerDataUpdate(ByVal M As Ws_SysPowerData)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerDataDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerDataEssaySelect(ByVal dataid As Integer, ByVal Assign As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerDataEssayDeleteByUpdate(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerDataEssayInsert(ByVal M As Ws_SysPowerDataEssay)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerPartSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function SysPowerPartSelect(ByVal ids As Integer) As Ws_SysPowerPart
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerPartInsert(ByVal M As Ws_SysPowerPart)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerPartUpdate(ByVal M As Ws_SysPowerPart)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerPartDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerPartForumSelect(ByVal ids As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerPartForumDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerPartForumInsert(ByVal M As Ws_SysPowerPartForum)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerPartRunSelect(ByVal ids As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerPartRunDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerPartRunInsert(ByVal M As Ws_SysPowerPartRun)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerPartOtherSelect(ByVal ids As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerPartOtherDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerPartOtherInsert(ByVal M As Ws_SysPowerPartOther)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerStationSelect(ByVal ids As Integer) As Ws_SysPowerStation
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerStationUpdate(ByVal M As Ws_SysPowerStation)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerDataBookSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    ''' <summary>
    ''' Overrides the Ws overload of SysPowerDataBookSelectAll that takes a Long userid, next to the
    ''' parameterless one above; the two are told apart only by their parameter lists, so both
    ''' signatures must stay distinct.
    ''' </summary>
    Public Overrides Function SysPowerDataBookSelectAll(ByVal userid As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerDataBookInsert(ByVal M As Ws_SysPowerDataBook)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerDataBookDeleteByUpdate(ByVal userid As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerForumSelectTree(ByVal Groupid As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function SysPowerForumTwoSelectTree(ByVal Tid As Integer, ByVal Groupid As String) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerRunCheck(ByVal Runs As String, ByVal InfoSys As SysInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerOtherCheck(ByVal Runs As String) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerDataBookCheckAndInstall(ByVal BookID As Integer, ByVal BookTitle As String, ByVal Groupid As String, ByVal Userid As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerDataBookCheck(ByVal BookID As Integer, ByVal Groupid As String, ByVal Userid As Long, ByVal InfoSys As SysInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerDataBooksCheck(ByVal SqlStr As String, ByVal Groupid As String, ByVal Userid As Long) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SysPowerDataEssayMe(ByVal EssayID As Integer, ByVal UserID As Long, ByVal InfoSys As SysInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SysPowerDataEssayCheck(ByVal EssayID As Integer, ByVal Groupid As String, ByVal InfoSys As SysInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SysPowerDataEssaysCheck(ByVal SqlStr As String, ByVal Groupid As String) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SpecialInsert(ByVal S As Ws_Special)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SpecialSelect(ByVal ids As Integer) As Ws_Special
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SpecialUpdate(ByVal S As Ws_Special)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SpecialDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SpecialSelectAll(ByVal States As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookClassDelete(ByVal id As Integer, ByVal T As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookClassUpdate(ByVal BookClass As Ws_BookClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookClassInsert(ByVal BookClass As Ws_BookClass) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookClassSelect() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookInsert(ByVal Books As Ws_BookList, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookInsert2(ByVal bid As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookSelect(ByVal id As Integer) As Ws_BookList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookSelectChecks(ByVal id As Integer) As Ws_BookList
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookDelete(ByVal id As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookUpdate(ByVal Books As Ws_BookList)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookCheckOnOff(ByVal id As Integer, ByVal OnOff As Boolean, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookHtmlPathUpdate(ByVal Books As Ws_BookList)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookSearch(ByVal title As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookSelectByClass(ByVal Wheres As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookSelectByLot(ByVal Where As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookSelectByTree(ByVal Groupid As Integer, ByVal Userid As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookDeleteEbook(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookDeleteOther(ByVal BookID As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookUpdateImg(ByVal BookID As Integer, ByVal ImgUrl As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookMoveClass(ByVal BookID As Integer, ByVal ClassLevel As Short, ByVal NewClassid As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookVolumeInsert(ByVal BookVolume As Ws_BookVolume)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookVolumeUpdate(ByVal BookVolume As Ws_BookVolume)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookVolumeSelect(ByVal ids As Long) As Ws_BookVolume
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookVolumeSelectAll(ByVal ids As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookVolumeDelete(ByVal ids As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookChapterSelect(ByVal ids As Long) As Ws_BookChapter
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterSelectText(ByVal b As Ws_BookChapter, ByVal InfoBook As BookInfo) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterInsert(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookChapterUpdate(ByVal Chapter As Ws_BookChapter, ByVal InfoBook As BookInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookChapterDelete(ByVal Chapter As Ws_BookChapter, ByVal InfoBook As BookInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookChapterDeleteAll(ByVal id As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookChapterCheckOnOff(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookChapterTranTemp(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookChapterVipTranText(ByVal Chapter As Ws_BookChapter, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookChapterTempTranTextShow(ByVal BookID As Integer, ByVal ChapterID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookChapterBySelectAll(ByVal ids As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterByVolumeSelectAll(ByVal ids As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterByVolumeSelect(ByVal ids As Long, ByVal Vip As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterAndVolumeSelectAll(ByVal ids As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterAndVolumeListAll(ByVal ids As Integer, ByVal Vip As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterByAllOffAndTemp(ByVal OffOrTemp As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterAndVolumeListAllWap(ByVal ids As Integer, ByVal Vip As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookChapterMakeXml(ByVal warpath As String, ByVal ids As Integer, ByVal Vip As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookChapterMakeSelectInfo(ByVal ChapterID As Long) As Ws_BookChapter
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterMakeHtmlOne(ByVal Dt As DataTable, ByVal BookID As Integer, ByVal ChapterID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChapterMakeHtml(ByVal BookID As Integer, ByVal ChapterID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookVolumeMakeHtml(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookReadAllMakeHtml(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookChmMake(ByVal BookID As Integer, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookAttachmentsSelectByChapter(ByVal chapterid As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookAttachmentsSelect(ByVal userid As Long, ByVal bookid As Integer, ByVal chapterid As Long, ByVal filetemp As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookAttachmentsInsert(ByVal Att As Ws_BookAttachments)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookAttachmentsDelete(ByVal id As Long, ByVal url As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookAttachmentsUpdateChapterInsert(ByVal Att As Ws_BookAttachments)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookReCommClassInsert(ByVal Rc As Ws_BookReCommClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookReCommClassSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookReCommClassSelect(ByVal ids As Integer) As Ws_BookReCommClass
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookReCommClassUpdate(ByVal Rc As Ws_BookReCommClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookReCommClassDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookReCommInsert(ByVal Rc As Ws_BookReComm)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookReCommSelect(ByVal ids As Integer) As Ws_BookReComm
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookReCommUpdate(ByVal Rc As Ws_BookReComm)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookReCommDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookApplyControlSelect(ByVal ids As Integer) As Ws_BookApplyControl
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookApplyControlUpdate(ByVal M As Ws_BookApplyControl)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookApplyInsert(ByVal M As Ws_BookApply)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookApplySelect(ByVal ids As Integer) As Ws_BookApply
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub BookApplyUpdateCheck(ByVal id As Integer, ByVal OnOff As Boolean, ByVal XmlPath As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookApplyDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookCommentDelete(ByVal ids As Long, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookCommentCheckOnOff(ByVal id As Long, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookCommentCheckSoul(ByVal id As Long, ByVal OnOff As Boolean, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookCommentCheckTop(ByVal id As Long, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookSearchDeleteAll()
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub BookSearchDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EbookDownInsert(ByVal M As Ws_EbookDown)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EbookDownDelete(ByVal bookid As Integer, ByVal filestate As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayClassDelete(ByVal id As Integer, ByVal T As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayClassUpdate(ByVal EssayClass As Ws_EssayClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayClassInsert(ByVal EssayClass As Ws_EssayClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function EssayClassSelect() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function EssayInsert(ByVal Essay As Ws_EssayList, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub EssayUpdate(ByVal Essay As Ws_EssayList, ByVal InfoEssay As EssayInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayUpdateRedact(ByVal M As Ws_EssayList, ByVal InfoEssay As EssayInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function EssaySelect(ByVal ids As Long) As Ws_EssayList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function EssaySelectByClass(ByVal Wheres As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function EssaySelectText(ByVal E As Ws_EssayList, ByVal InfoEssay As EssayInfo) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub EssayCheckOnOff(ByVal ChapterID As Long, ByVal UserName As String, ByVal OnOff As Boolean, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo, ByVal InfoUrl As UrlInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayTranTemp(ByVal ChapterID As Long, ByVal OnOff As Boolean, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo, ByVal InfoUrl As UrlInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayDelete(ByVal ids As Long, ByVal InfoEssay As EssayInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function EssaySelectByLot(ByVal Where As String) As DataTable
        Throw New NotSupportedException()
    End Function
    ''' <summary>
    ''' Returns the rows that the stored procedure Ws_Web_EssayAttachments_SelectByChapterAll yields
    ''' for one ids value, as a disconnected DataTable. The method keeps no state between calls:
    ''' each call builds its own adapter and connection from the ConnectionString field, so
    ''' concurrent calls on the single shared instance do not share a connection or command object.
    ''' The connection is open only for the length of Fill, and nothing stays open when the method
    ''' returns or throws.
    ''' </summary>
    Public Overrides Function EssayAttachmentsSelectByChapterAll(ByVal ids As Long) As DataTable
        ' Created outside the Using block so the table outlives the adapter; the caller gets it
        ' after the adapter is disposed, and from then on the table holds plain values with no
        ' link to the database.
        Dim Table As New DataTable
        ' This constructor overload takes the command text and a connection string, so the adapter
        ' builds its own SqlConnection and SelectCommand. With the appSettings key missing, the
        ' connection string is empty; construction still succeeds here, and the failure only
        ' appears when Fill tries to open the connection.
        Using Adapter As New SqlDataAdapter("Ws_Web_EssayAttachments_SelectByChapterAll", ConnectionString)
            ' Marks the command text as a procedure name instead of a SQL batch, so ADO.NET calls
            ' the procedure and passes @ids to it as a named argument. Left as Text, the name
            ' would be sent as a bare batch and @ids would not reach the procedure as its
            ' argument.
            Adapter.SelectCommand.CommandType = CommandType.StoredProcedure
            ' Binds ids as a typed 64-bit parameter to match the Long argument, so large values
            ' pass intact: 5000000000 fits BigInt but would overflow a 32-bit Int. The name @ids
            ' must match the procedure's own parameter name. Because the value travels as a
            ' parameter rather than inside the command text, it is never parsed as SQL.
            Adapter.SelectCommand.Parameters.Add("@ids", SqlDbType.BigInt).Value = ids
            ' Fill opens the closed connection, runs the procedure, loads every row into Table and
            ' closes the connection again, even when an error is thrown. When the procedure
            ' returns no rows, the table still receives the result's columns and holds zero rows,
            ' so callers should test Rows.Count rather than checking for Nothing. The row count
            ' that Fill returns is not used.
            Adapter.Fill(Table)
        End Using
        ' The table comes back with any exception from Fill already passed up to the caller, so a
        ' returned table always means the query ran. The caller owns the table; the adapter and
        ' its connection are gone by this point.
        Return Table
    End Function
    Public Overrides Function EssayAttachmentsSelect(ByVal userid As Long, ByVal essayid As Long, ByVal filetemp As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub EssayAttachmentsInsert(ByVal Att As Ws_EssayAttachments)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayAttachmentsDelete(ByVal id As Long, ByVal url As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayAttachmentsUpdateChapter(ByVal Att As Ws_EssayAttachments)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function EssayMakeHtml(ByVal ID As Long, ByVal InfoSys As SysInfo, ByVal InfoEssay As EssayInfo, ByVal InfoUrl As UrlInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub EssayCommentCheckOnOff(ByVal ids As Long, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayCommentDelete(ByVal ids As Long, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayCommentCheckSoul(ByVal id As Long, ByVal OnOff As Boolean, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayCommentCheckTop(ByVal id As Long, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayReCommClassInsert(ByVal M As Ws_EssayReCommClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayReCommClassUpdate(ByVal M As Ws_EssayReCommClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayReCommClassDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function EssayReCommClassSelect(ByVal ids As Integer) As Ws_EssayReCommClass
        Throw New NotSupportedException()
    End Function
    Public Overrides Function EssayReCommClassSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub EssayReCommDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EssayReCommInsert(ByVal M As Ws_EssayReComm)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCorpusClassInsert(ByVal M As Ws_AuthorCorpusClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCorpusClassUpdate(ByVal M As Ws_AuthorCorpusClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCorpusClassDeleteByUser(ByVal ids As Integer, ByVal userid As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function AuthorCorpusClassSelect(ByVal ids As Integer) As Ws_AuthorCorpusClass
        Throw New NotSupportedException()
    End Function
    Public Overrides Function AuthorCorpusClassSelectAll(ByVal userids As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub AuthorCorpusCheckOnOff(ByVal ids As Integer, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCorpusInsert(ByVal M As Ws_AuthorCorpus)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCorpusUpdate(ByVal M As Ws_AuthorCorpus)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCorpusCheckJ(ByVal ids As Integer, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function AuthorCorpusSelect(ByVal ids As Integer) As Ws_AuthorCorpus
        Throw New NotSupportedException()
    End Function
    Public Overrides Function AuthorCorpusSelectByUser(ByVal ids As Long) As Ws_AuthorCorpus
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub AuthorCorpusDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function NewsClassSelect() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub NewsClassDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub NewsClassInsert(ByVal M As Ws_NewsClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub NewsClassUpdate(ByVal M As Ws_NewsClass)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function NewsSelect(ByVal ids As Integer) As Ws_News
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub NewsInsert(ByVal M As Ws_News)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub NewsUpdate(ByVal M As Ws_News)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub NewsDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub NewsCheckOnOff(ByVal ids As Integer, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SkinInsert(ByVal M As Ws_Skin)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function SkinSelect(ByVal ids As Integer) As Ws_Skin
        Throw New NotSupportedException()
    End Function
    Public Overrides Function SkinSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function SkinSelectCAll(ByVal tid As Integer, ByVal fo As Short) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub SkinUpdate(ByVal M As Ws_Skin)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub SkinDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataSelect(ByVal ids As Integer) As Ws_GetData
        Throw New NotSupportedException()
    End Function
    Public Overrides Function GetDataSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataInsert(ByVal M As Ws_GetData)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataUpdate(ByVal M As Ws_GetData)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataBookDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataBookInsert(ByVal M As Ws_GetDataBook)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataBookUpdate(ByVal M As Ws_GetDataBook)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataBookSelect(ByVal ids As Integer) As Ws_GetDataBook
        Throw New NotSupportedException()
    End Function
    Public Overrides Function GetDataBook(ByVal UserID As Long, ByVal Gd As Ws_GetData, ByVal Gb As Ws_GetDataBook, ByVal NewChapterID As String, ByVal NewChapterTitle As String, ByVal NewNclass As String, ByVal OldChapterid As Long, ByVal OldNclassid As Long, ByVal AutoMake As Boolean, ByVal GetImg As Boolean, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo, ByVal InfoUrl As UrlInfo, ByVal InfoCollect As CollectInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataRuleInsert(ByVal M As Ws_GetDataRule)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataRuleUpdate(ByVal M As Ws_GetDataRule)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataRuleDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataRuleSelectAll() As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function GetDataRuleSelect(ByVal ids As Integer) As Ws_GetDataRule
        Throw New NotSupportedException()
    End Function
    Public Overrides Function GetDataRuleCheckNewBook(ByVal BookTitle As Object) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function GetDataRuleCheckBookClass(ByVal M As Ws_BookList) As Ws_BookList
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataRuleBookInsert(ByVal M As Ws_GetDataRuleBook)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataRuleBookDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataRuleBookCheck(ByVal ids As Integer, ByVal OnOff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataRuleBookSelectCheck(ByVal ruleid As Integer, ByVal bookid As Integer) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Function GetDataRuleBookSelect(ByVal ids As Integer) As Ws_GetDataRuleBook
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataRuleBookUpdate(ByVal M As Ws_GetDataRuleBook)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataRuleChapterSelect(ByVal bookid As Integer, ByVal ruleid As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataRuleChapterInsert(ByVal M As Ws_GetDataRuleChapter)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataRuleBookVolumeSelectTop(ByVal ids As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataRuleErrLogInsert(ByVal ErrText As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataRuleErrLogDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub GetDataRuleErrLogDeleteAll()
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function GetDataBookChapterInsert(ByVal B As Ws_BookList, ByVal M As Ws_BookChapter, ByVal ImgState As Boolean, ByVal ImgList As ArrayList, ByVal GetImg As Boolean, ByVal UserID As Long, ByVal InfoSys As SysInfo, ByVal InfoBook As BookInfo) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub GetDataDownImg(ByVal HostUrl As String, ByVal ImgUrl As String, ByVal SavePath As String, ByVal FileName As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub FriendLinkInsert(ByVal M As Ws_FriendLink)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub FriendLinkUpdate(ByVal M As Ws_FriendLink)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function FriendLinkSelect(ByVal ids As Integer) As Ws_FriendLink
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub FriendLinkDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AnnounceInsert(ByVal M As Ws_Announce)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AnnounceUpdate(ByVal M As Ws_Announce)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function AnnounceSelect(ByVal ids As Integer) As Ws_Announce
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub AnnounceDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AdsTextInsert(ByVal M As Ws_AdsText)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AdsTextUpdate(ByVal M As Ws_AdsText)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function AdsTextSelect(ByVal ids As Integer) As Ws_AdsText
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub AdsTextDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AdsTouInsert(ByVal M As Ws_AdsTou)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AdsTouUpdate(ByVal M As Ws_AdsTou)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function AdsTouSelect(ByVal ids As Integer) As Ws_AdsTou
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub AdsTouDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function VoteListInsert(ByVal M As Ws_VoteList) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub VoteListUpdate(ByVal M As Ws_VoteList)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function VoteListSelect(ByVal ids As Integer) As Ws_VoteList
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub VoteListDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function VoteTextSelect(ByVal ids As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub VoteTextInsert(ByVal M As Ws_VoteText)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub VoteTextUpdate(ByVal M As Ws_VoteText)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub VoteTextDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub AuthorCommentDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub UserPayCheckOnOff(ByVal payid As String, ByVal OnOff As Boolean, ByVal UserMoneyTranVip As Short)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function BookApplyCheckMaxNum(ByVal ids As Integer) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function BookApplyControlCheck(ByVal ids As Integer, ByVal rid As Integer) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTop(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopHit(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopReComm(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopSave(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopNew(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopSort(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopSq(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopRank(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopRankCalvanor(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopUpdate(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopUpdateVip(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopAuthor(ByVal Userid As Long, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopCorpus(ByVal Userid As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopTicket(ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookListTopPk(ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookClassSelect(ByVal ids As Integer) As Ws_BookClass
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookSelect(ByVal id As Integer) As Ws_BookList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookSelectByPy(ByVal py As String) As Ws_BookList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookChapterSelect(ByVal Chapterid As Long) As Ws_BookChapter
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookChapterSelectViperead(ByVal Chapterid As Long, ByVal Userid As Long) As Ws_BookChapter
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookChapterSelectVipKey(ByVal Chapterid As Long) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookVipChapterCheckOrder(ByVal Chapterid As Long, ByVal Uid As Long) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookChapterSelectTxtNum(ByVal Chapterid As Long) As Ws_BookChapter
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookComment(ByVal bookid As Integer, ByVal topnum As Integer, ByVal Top As Boolean) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebBookCommentInsert(ByVal M As Ws_BookComment, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebBookVipChapterSelectByRead(ByVal userid As Long, ByVal ids As Long) As Ws_BookVipChapter
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookVipChapterSelect(ByVal bookid As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookVipChapterSelectOrder(ByVal bookid As Integer, ByVal BuyID As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebBookVipChapterSelectOrderNoBuyAll(ByVal bookid As Integer, ByVal userid As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebBookSearchInsert(ByVal searchkey As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebBookUpdateHits(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub EbookMakeInsert(ByVal bookid As Integer, ByVal State As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebEssayListTopNew(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayListTopClassNew(ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayListTopHits(ByVal Wheres As String, ByVal Orders As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayListTopNclassHit(ByVal OrderFields As String, ByVal Wheres As String, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayListTopAuthor(ByVal Userid As Long, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayListSelect(ByVal ids As Integer) As Ws_EssayList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayClassSelect(ByVal ids As Integer) As Ws_EssayClass
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayLoadHits(ByVal ids As Long) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebEssayLoadCommentCount(ByVal ids As Long) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebEssayUpdateHits(ByVal ids As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebEssayCommentInsert(ByVal M As Ws_EssayComment, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebEbookDownSelect(ByVal bookid As Integer, ByVal size As Integer, ByVal filestate As String) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebSkinSelect(ByVal ids As Integer, ByVal Fo As Boolean) As Ws_Skin
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebCorpusTopList(ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebCorpusReComList(ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebAuthorCorpusSelect(ByVal ids As Integer, ByVal UpdateHits As Boolean) As Ws_AuthorCorpus
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebAuthorCorpusSelectByAuthorID(ByVal ids As Long) As Ws_AuthorCorpus
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebAuthorCorpusSelectJs(ByVal ids As Integer) As Ws_AuthorCorpus
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebSpecialSelect(ByVal ids As Integer) As Ws_Special
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebSpecialListTopNew(ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebNewsListTopNew(ByVal NclassID As Integer, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebNewsListTopNewText(ByVal NclassID As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebNewsSelect(ByVal ids As Integer) As Ws_News
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserLoginCheckVip(ByVal id As Long) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserLoginCheck(ByVal UserName As String, ByVal PassWord As String) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserLoginCookies(ByVal ids As Long, ByVal PassWord As String) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserLoginUpdateInfo(ByVal id As Long, ByVal UpOnOff As Boolean, ByVal LoginIP As String, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserRegterCheckName(ByVal username As String) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserRegterCheckBName(ByVal busername As String) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserRegterInsert(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo, ByVal InfoSys As SysInfo, ByVal InfoUser As UserInfo) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserProUpdateWid(ByVal uid As Long, ByVal wid As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserProForgetPassSelect(ByVal UserName As String) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserGroupSelect(ByVal ids As Integer) As Ws_UserGroup
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserGroupSelectUp(ByVal ids As Integer) As Ws_UserGroup
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserGroupSelectUpMax(ByVal ids As Integer, ByVal groupmoney As Integer) As Ws_UserGroup
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserGroupUp(ByVal ids As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebUserGroupUpNoDecreaseMoney(ByVal ids As Long, ByVal groupid As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebUserUpdateBName(ByVal ids As Long, ByVal BuserName As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserUpdateInfo(ByVal U As Ws_UserPro, ByVal Ue As Ws_UserProInfo) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserUpdateSum(ByVal ids As Long, ByVal Sums As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserChangPass(ByVal ids As Long, ByVal OldPass As String, ByVal NewPass As String) As Short
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserSelect(ByVal ids As Long) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserInfoSelect(ByVal ids As Long) As Ws_UserProInfo
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserLoadMoney(ByVal id As Long) As Single
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserLoadVipMoney(ByVal id As Long) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserMoneyUpdate(ByVal id As Long, ByVal Moneys As Single, ByVal State As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserTop(ByVal TopNum As Integer, ByVal State As Short) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserVipMoneyToMoney(ByVal id As Long, ByVal VipMoney As Integer, ByVal VipTranClass As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebUserMoneyToVipMoney(ByVal id As Long, ByVal VipMoney As Integer, ByVal VipTranClass As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserBookReCom(ByVal UserID As Long, ByVal BookID As Integer, ByVal InfoUser As UserInfo) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserBookSaveLoadNum(ByVal UserID As Long) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserBookSaveDelete(ByVal userid As Long, ByVal bookid As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserBookSaveSelectMark(ByVal userid As Long, ByVal bookid As Integer) As Long
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserBookSave(ByVal M As Ws_UserBookSave, ByVal GroupID As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserBookMark(ByVal M As Ws_UserBookSave, ByVal GroupID As Integer) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserBookSaveSelect(ByVal userid As Long, ByVal GroupID As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserBookSaveUpdate(ByVal userid As Long, ByVal GroupID As Integer, ByVal Bookids As String)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserEssayReCom(ByVal UserID As Long, ByVal EssayID As Long, ByVal InfoUser As UserInfo) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserBookCommentSelectTime(ByVal userid As Long) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserMegSelectNum(ByVal userid As Long) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserMegInsert(ByVal M As Ws_UserMeg) As String
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserMegDelete(ByVal ids As Integer, ByVal userid As Long)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserMegSelect(ByVal ids As Integer, ByVal userid As Long) As Ws_UserMeg
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserBookBuySelectOrderShow(ByVal userid As Long, ByVal chapterid As Long) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserBookBuyInsert(ByVal M As Ws_UserBookBuy)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebUserPayInsert(ByVal M As Ws_UserPay)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserPayCheck(ByVal PayId As String, ByVal PayNum As Single, ByVal Userid As Long, ByVal InfoUser As UserInfo) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserPaySelectAll(ByVal Userid As Long) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserPaySelectSum(ByVal Userid As Long) As Single
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebUserTicketLogInsert(ByVal M As Ws_UserTicketLog)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserTicketSelect(ByVal Userid As Long) As Ws_UserTicket
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserTicketSelectLastMonthBuyMoney(ByVal userid As Long, ByVal bookid As Integer) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserTicketSelectUserNowMonthVote(ByVal userid As Long, ByVal bookid As Integer) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserTicketSelectUserLastMonthBuy(ByVal userid As Long) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebAuthorCommentInsert(ByVal M As Ws_AuthorComment)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebAuthorComment(ByVal Authorid As Long, ByVal TopNum As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebAuthorSelect(ByVal userid As Long) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebAuthorSelectByBook(ByVal bid As Integer) As Ws_UserPro
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebUserTempRegInsert(ByVal M As Ws_UserTempReg) As Integer
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebAuthorTopList(ByVal Wheres As String, ByVal TopNum As Integer, ByVal InfoUser As UserInfo) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebVoteSave(ByVal id As Integer, ByVal textid As String, ByVal userid As Long, ByVal InfoUser As UserInfo)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebVoteListSelect(ByVal bookid As Integer) As Ws_VoteList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebVoteListSelectByID(ByVal id As Integer) As Ws_VoteList
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WebVoteTextSelect(ByVal voteid As Integer) As DataTable
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WebAdsCount(ByVal Userid As Long, ByVal AdsMoney As Single)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebUserPayMobInsert(ByVal M As Ws_UserPayMob)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WebUserPayMobUpdateReport(ByVal M As Ws_UserPayMob)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WebUserPayMobUpdatePay(ByVal userid As Long, ByVal username As String, ByVal cardid As String, ByVal InfoUser As UserInfo) As Boolean
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WbInsert(ByVal M As Ws_Wb)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Function WbSelect(ByVal ids As Integer) As Ws_Wb
        Throw New NotSupportedException()
    End Function
    Public Overrides Function WbSelectLoginCheck(ByVal username As String, ByVal userpass As String) As Ws_Wb
        Throw New NotSupportedException()
    End Function
    Public Overrides Sub WbDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WbCheck(ByVal ids As Integer, ByVal onoff As Boolean)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WbBookInsert(ByVal M As Ws_WbBook)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WbBookDelete(ByVal ids As Integer)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WbBookCheck(ByVal ids As Integer, ByVal onoff As Int32)
        Throw New NotSupportedException()
    End Sub
    Public Overrides Sub WbBookJCheck(ByVal ids As Integer, ByVal onoff As Int32)
        Throw New NotSupportedException()
    End Sub

End Class
End Namespace
