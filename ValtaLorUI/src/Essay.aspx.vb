' Admin page that also serves an AjaxPro method. Page script passes an ID to GetEssayAttachments
' and gets back whatever string EssayShared.GetFile builds for it.
Imports AjaxPro
Imports ValtaLor.Common
Imports ValtaLor.Component
Imports ValtaLor.Provider

Namespace Admin
Public Class Essay
    Inherits BasePageAdmin

    ''' <summary>
    ''' Stays 0 unless something assigns it.
    ''' </summary>
    Public EssayID As Long = 0

    Protected WithEvents WsEdit As WsButton
    Protected WithEvents WsEssayOnOff As System.Web.UI.HtmlControls.HtmlInputHidden

    <AjaxPro.AjaxMethod()> _
    Public Function GetEssayAttachments(ByVal essayid As Long) As String
        Return EssayShared.GetFile(essayid)
    End Function

End Class
End Namespace
