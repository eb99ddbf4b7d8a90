' Base page for admin pages. It supplies the info objects, including CollectInfo, a DeferInt
' value, an elapsed-time reading, and forwarding of unhandled errors to ~/Error500.aspx.
Imports System
Imports System.Web
Imports System.Web.UI
Imports ValtaLor.Model
Namespace Provider
    Public Class BasePageAdmin
        Inherits Page
        ''' <summary>
        ''' Set when the page is constructed. Because it is Protected Friend, a derived page that
        ''' reassigns it moves the baseline used by ProcessTimes.
        ''' </summary>
        Protected Friend StartTick As Long = Environment.TickCount
        Protected Friend InfoSys As New SysInfo
        Protected Friend InfoUser As New UserInfo
        Protected Friend InfoBook As New BookInfo
        Protected Friend InfoEssay As New EssayInfo
        Protected Friend InfoUrl As New UrlInfo
        Protected Friend InfoShowNum As New ShowNumInfo
        Protected Friend InfoPassPort As New PassPortInfo
        Protected Friend InfoCollect As New CollectInfo

        ''' <summary>
        ''' Starts at 1000.
        ''' </summary>
        Protected Friend DeferInt As Short = 1000
        Public Sub TimeDefer(ByVal DeferTime As Short)
        End Sub
        Public Sub New()
            AddHandler MyBase.Error, AddressOf Page_OnErr

        End Sub

        ''' <summary>
        ''' Returns seconds as a Double. The 32-bit mask keeps the difference correct across a
        ''' TickCount wrap.
        ''' </summary>
        Protected ReadOnly Property ProcessTimes() As Double
            Get
                Return (((Environment.TickCount - StartTick) And &HFFFFFFFFL) / 1000)
            End Get
        End Property

        ''' <summary>
        ''' Hands the request to the error page, which reads the error from Server.GetLastError.
        ''' </summary>
        Protected Sub Page_OnErr(ByVal sender As Object, ByVal e As EventArgs)
            ' Server.Transfer ends the current page and runs Error500 within the same request.
            Server.Transfer("~/Error500.aspx")
        End Sub
    End Class
End Namespace
