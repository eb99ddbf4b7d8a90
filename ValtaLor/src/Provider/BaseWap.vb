' Base mobile page that supplies the shared info objects and expands URL placeholders.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.MobileControls
Imports ValtaLor.Model

Namespace Provider
    Public Class BaseWap
        Inherits MobilePage
        Protected Friend InfoSys As New SysInfo
        Protected Friend InfoUser As New UserInfo
        Protected Friend InfoBook As New BookInfo
        Protected Friend InfoEssay As New EssayInfo
        Protected Friend InfoUrl As New UrlInfo
        Protected Friend InfoShowNum As New ShowNumInfo
        Protected Friend InfoPassPort As New PassPortInfo


        ''' <summary>
        ''' A Url without "{" is returned unchanged; a Nothing Url throws at IndexOf. Otherwise the
        ''' placeholders are replaced, case-sensitively. For example, with RootFolder "/s/",
        ''' "{PathDir}b{EX}12{ID}3" becomes "/s/b12-3" when rewriting is on and "/s/b?ID=12&amp;3"
        ''' when it is off.
        ''' </summary>
        Protected ReadOnly Property GetUserUrl(ByVal Url As String) As String
            Get
                If Url.IndexOf("{") = -1 Then
                    Return Url
                Else
                    Url = Url.Replace("{PathDir}", InfoSys.RootFolder)
                    Url = Url.Replace("{Version}", "1.1")
                    If InfoSys.UrlReWrite Then
                        Url = Url.Replace("{EX}", "")
                        Url = Url.Replace("{ID}", "-")
                    Else
                        Url = Url.Replace("{EX}", "?ID=")
                        Url = Url.Replace("{ID}", "&")
                    End If
                    Return Url
                End If
            End Get
        End Property
    End Class
End Namespace
