Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
''' <summary>
''' Declares the page's controls WithEvents, so handlers can bind to them through Handles clauses.
''' </summary>
Public Class AdsTou
    Inherits BasePageAdmin
    ''' <summary>
    ''' A new PageInation is made for each page instance, so its state lasts one request.
    ''' </summary>
    Public PageInation As New ValtaLor.Model.PageInation

    ''' <summary>
    ''' This is ValtaLor.Common.DropDownList, not the System.Web.UI.WebControls one.
    ''' </summary>
    Protected WithEvents classlist As ValtaLor.Common.DropDownList
    Protected WithEvents WsDel As WsButton
    Protected WithEvents WsMakeXml As WsButton
    Protected WithEvents WsEdit As WsButton
    ''' <summary>
    ''' Hidden HTML input whose value is posted back with the form.
    ''' </summary>
    Protected WithEvents WsEditID As System.Web.UI.HtmlControls.HtmlInputHidden

End Class
End Namespace
