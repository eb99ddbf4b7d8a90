' Upload endpoint for the FreeTextBox editor. On a request that is not a postback, the whole
' request goes to Helper.ProcessRequestUpload. Any exception thrown there is passed to
' Helper.HandleError together with the code 1440 instead of escaping the page.
Imports ValtaLor.UI
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports FreeTextBoxControls.Resources
Imports System.Resources
Imports System.Web.Security
Imports System.Web.HttpContext
Imports System.Web.HttpResponse

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging


Namespace Global.FreeTextBoxControls 

Partial Public Class FreeTextBox_Upload
    Inherits System.Web.UI.Page

#Region "Page_Load"

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Postbacks skip upload handling, so only the initial request processes the upload.
            If Not IsPostBack Then
                Helper.ProcessRequestUpload(Request)
            End If

        Catch ex As Exception
            Helper.HandleError(1440, ex)
        End Try
    End Sub

#End Region

End Class

End Namespace
