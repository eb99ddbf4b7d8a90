Imports System.Web

Namespace Global.FreeTextBoxControls

''' <summary>
''' The site's helper for the editor's upload page.
''' </summary>
Public Class Helper

    ''' <summary>
    ''' The site's folder that uploaded files are saved in.
    ''' </summary>
    Public Const UploadFolder As String = "~/UpLoad/"

    ''' <summary>
    ''' Saves the posted file in UploadFolder and answers with its address.
    ''' </summary>
    Public Shared Sub ProcessRequestUpload(ByVal Request As HttpRequest)
        Dim File As HttpPostedFile = Request.Files(0)
        Dim Url As String = VirtualPathUtility.ToAbsolute(UploadFolder) & IO.Path.GetFileName(File.FileName)
        File.SaveAs(HttpContext.Current.Server.MapPath(Url))
        HttpContext.Current.Response.Write(Url)
    End Sub

    ''' <summary>
    ''' Answers with the error's code and message.
    ''' </summary>
    Public Shared Sub HandleError(ByVal Code As Integer, ByVal ex As Exception)
        HttpContext.Current.Response.Write(Code & ":" & ex.Message)
    End Sub

End Class

End Namespace
