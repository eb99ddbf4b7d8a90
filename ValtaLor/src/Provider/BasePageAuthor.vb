' Base page for author pages. It supplies the info objects, a DeferInt value, an elapsed-time
' reading, and forwarding of unhandled errors to ~/Error500.aspx.
Imports System
Imports System.Web
Imports System.Web.UI
Imports ValtaLor.Model
Namespace Provider
    Public Class BasePageAuthor
        Inherits Page
        ''' <summary>
        ''' Set when the page is constructed, which is the baseline for ProcessTimes.
        ''' </summary>
        Protected Friend StartTick As Long = Environment.TickCount
        Protected Friend InfoSys As New SysInfo
        Protected Friend InfoUser As New UserInfo
        Protected Friend InfoBook As New BookInfo
        Protected Friend InfoEssay As New EssayInfo
        Protected Friend InfoUrl As New UrlInfo
        Protected Friend InfoShowNum As New ShowNumInfo
        Protected Friend InfoPassPort As New PassPortInfo

        ''' <summary>
        ''' Starts at 1, whereas BasePageAdmin starts its DeferInt at 1000.
        ''' </summary>
        Protected Friend DeferInt As Short = 1

        Public Sub TimeDefer(ByVal DeferTime As Short)
        End Sub


        Public Sub New()
            AddHandler MyBase.Error, AddressOf Page_OnErr
        End Sub

        Protected ReadOnly Property ProcessTimes() As Double
            Get
                ' The 32-bit mask keeps the elapsed value non-negative across a TickCount wrap.
                Return (((Environment.TickCount - StartTick) And &HFFFFFFFFL) / 1000)
            End Get
        End Property
        ''' <summary>
        ''' Hands the request to the error page, which reads the error from Server.GetLastError.
        ''' </summary>
        Protected Sub Page_OnErr(ByVal sender As Object, ByVal e As EventArgs)
            Server.Transfer("~/Error500.aspx")
        End Sub
    End Class
End Namespace
