' Admin page with a RadioButtonList, two hidden inputs and an EssayID that starts at 0. It
' forwards attachment lookups from page script to EssayShared.GetFile.
Imports AjaxPro
Imports ValtaLor.Common
Imports ValtaLor.Component
Imports ValtaLor.Provider

Namespace Admin
Public Class EssayRedact
    Inherits BasePageAdmin

    Public EssayID As Long = 0

    Protected WithEvents State As System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents WsState As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents WsAuthorID As System.Web.UI.HtmlControls.HtmlInputHidden

    ''' <summary>
    ''' The AjaxMethod attribute lets browser script call this through AjaxPro without a full page
    ''' postback.
    ''' </summary>
    <AjaxPro.AjaxMethod()> _
    Public Function GetEssayAttachments(ByVal essayid As Long) As String
        Return EssayShared.GetFile(essayid)
    End Function

End Class
End Namespace
