' Error page that shows the requested URL and the message of the last server error, then clears
' that error.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Model
Namespace Provider
Public Class Error500
    Inherits Page

#Region "Web 窗体设计器生成的代码"

    '该调用是 Web 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    Protected WithEvents ErrUrl As Label

#End Region
    Protected WithEvents ErrorMessage As Label

    Public Sub New()
        AddHandler MyBase.Load, AddressOf Page_load
    End Sub

    Private Sub Page_load(ByVal sender As Object, ByVal e As EventArgs)
        ' Server.Transfer keeps the same request, so RawUrl is the address originally asked for.
        ErrUrl.Text = Request.RawUrl
        Dim Ex As Exception = Server.GetLastError()
        If Not Ex Is Nothing Then
            ErrorMessage.Text = Ex.Message
            ' Clearing the error stops ASP.NET from also showing its own error page. When the page
            ' is opened directly, there is no error and ErrorMessage keeps its markup text.
            Server.ClearError()
        End If
    End Sub

End Class
End Namespace
