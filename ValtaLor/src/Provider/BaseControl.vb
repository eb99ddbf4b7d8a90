' Base user control that gives derived controls a set of info objects, a URL chooser and an
' elapsed-time reading measured from when the control was created.
Imports System
Imports System.Web
Imports System.Web.UI
Imports ValtaLor.Model
Namespace Provider
    Public Class BaseControl
        Inherits UserControl
        ''' <summary>
        ''' Captured when the instance is created, so ProcessTime measures from construction.
        ''' </summary>
        Private StartTick As Long = Environment.TickCount
        Protected Friend InfoSys As New SysInfo
        Protected Friend InfoUser As New UserInfo
        Protected Friend InfoBook As New BookInfo
        Protected Friend InfoEssay As New EssayInfo
        Protected Friend InfoUrl As New UrlInfo
        Protected Friend InfoShowNum As New ShowNumInfo
        Protected Friend InfoPassPort As New PassPortInfo


        ''' <summary>
        ''' Returns RUrl only when id equals InfoSys.AspxRewriteUrlLast; any other id, Nothing
        ''' included, yields Url.
        ''' </summary>
        Protected ReadOnly Property ReUrl(ByVal id As String, ByVal RUrl As String, ByVal Url As String) As String
            Get
                Select Case id
                    Case InfoSys.AspxRewriteUrlLast
                        Return RUrl
                    Case Else
                        Return Url
                End Select
            End Get

        End Property
        ''' <summary>
        ''' Masking with &amp;HFFFFFFFFL keeps the difference non-negative across a TickCount wrap.
        ''' For example, with a start of 2147483000 and a current value of -2147483000, the result
        ''' is 1296 ms, which is 1.296 seconds.
        ''' </summary>
        Protected ReadOnly Property ProcessTime() As Single
            Get
                '输出数据库查询和脚本执行时间
                Return (((Environment.TickCount - StartTick) And &HFFFFFFFFL) / 1000)
            End Get
        End Property
    End Class
End Namespace
