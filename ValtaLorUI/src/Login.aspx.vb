' Declares the page's user name, password, code, cookie and state controls as fields and sends any
' unhandled page error to Error500.aspx; the shared constructor runs InfaceValtaLor.Startup once
' before any instance exists.
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient


Imports ValtaLor.Common
Imports ValtaLor.Model
Namespace Admin
Partial Public Class Login
    Inherits System.Web.UI.Page
    Protected WithEvents WsEdit As Common.WsButton
    ''' <summary>
    ''' Unlike the other fields, this one gets a new SysInfo with each page instance.
    ''' </summary>
    Protected Friend InfoSys As New SysInfo
    Protected UserName As Common.TextBox
    Protected PassWord As Common.TextBox
    Protected VCode As Common.TextBox

    Protected Cookiess As System.Web.UI.WebControls.CheckBox
    Protected WsState As System.Web.UI.HtmlControls.HtmlInputHidden

    ''' <summary>
    ''' Attaches Page_OnErr to the Error event in every instance this constructor creates.
    ''' </summary>
    Public Sub New()
        AddHandler MyBase.Error, AddressOf Page_OnErr
    End Sub

    ''' <summary>
    ''' Hands the request to the error page, which reads the error from Server.GetLastError.
    ''' </summary>
    Protected Sub Page_OnErr(ByVal sender As Object, ByVal e As EventArgs)
        Server.Transfer("~/Error500.aspx")
    End Sub

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
