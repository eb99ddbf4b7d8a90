Imports System.Web
Imports System.Web.UI
Namespace Admin
Public Class EssayShared

    ''' <summary>
    ''' Runs once, before any use of EssayShared, so startup precedes its helpers.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

    ''' <summary>
    ''' The essay's attachments through the data factory, one line each: id, original name and
    ''' address, separated by "|".
    ''' </summary>
    Public Shared Function GetFile(ByVal essayid As Long) As String
        Dim Files As New System.Text.StringBuilder
        For Each Row As System.Data.DataRow In ValtaLor.Data.Factory.Ws.Instance().EssayAttachmentsSelectByChapterAll(essayid).Rows
            Files.Append(Row("id") & "|" & Row("fileoldname") & "|" & Row("filepath") & Row("filename") & vbLf)
        Next
        Return Files.ToString()
    End Function

End Class
End Namespace
