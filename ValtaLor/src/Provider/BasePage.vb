' Base page that supplies the shared info objects and sends any unhandled page error to
' ~/Error500.aspx.
Imports System.Web
Imports System.Web.UI
Imports ValtaLor.Model
Namespace Provider
    Public Class BasePage
        Inherits Page
        Protected Friend InfoSys As New SysInfo
        Protected Friend InfoUser As New UserInfo
        Protected Friend InfoBook As New BookInfo
        Protected Friend InfoEssay As New EssayInfo
        Protected Friend InfoUrl As New UrlInfo
        Protected Friend InfoShowNum As New ShowNumInfo
        Protected Friend InfoPassPort As New PassPortInfo
        ''' <summary>
        ''' The handler is attached in the constructor, before any page event fires, so errors
        ''' raised at any stage of the page are caught.
        ''' </summary>
        Public Sub New()
            AddHandler MyBase.Error, AddressOf Page_OnErr

        End Sub


        ''' <summary>
        ''' Hands the request to the error page, which reads the error from Server.GetLastError.
        ''' </summary>
        Protected Sub Page_OnErr(ByVal sender As Object, ByVal e As EventArgs)
            ' Server.Transfer ends the current page and runs Error500 within the same request.
            Server.Transfer("~/Error500.aspx")
        End Sub
    End Class
End Namespace
