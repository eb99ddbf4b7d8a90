Namespace Model
''' <summary>
''' Folder and Xml file locations shared across the site.
''' </summary>
Public Class InfoFixup
    ''' <summary>
    ''' 配置文件夹
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly ConfigFolder As String
    ''' <summary>
    ''' 系统皮肤放置文件夹
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly SkinFolder As String
    ''' <summary>
    ''' 生成模式静态站点缓存
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly SkinBookMakeHtml As String
    ''' <summary>
    ''' 生成模式静态站点缓存
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly SkinEssayMakeHtml As String
    ''' <summary>
    ''' 站点缓存文件夹
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly CacheFolder As String
    ''' <summary>
    ''' 文章推荐Xml
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly XmlEssayReComm As String
    ''' <summary>
    ''' 小说推荐Xml
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly XmlBookReComm As String
    ''' <summary>
    ''' 友情连接
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly XmlFriendLink As String
    ''' <summary>
    ''' 在线授权用户
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly XmlOldRules As String
    ''' <summary>
    ''' 用户使用期
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly XmlRules As String
    ''' <summary>
    ''' 公告
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly XmlAnnounce As String
End Class
End Namespace
