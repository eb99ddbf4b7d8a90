' Admin page with an edit button, a WsEditID hidden input, a pagination model and a Ws_BookList
' model; startup is run once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookVolumeList
    Inherits BasePageAdmin
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsEditID As HtmlControls.HtmlInputHidden
	Public PageInation As New Model.PageInation
	Public Books As New Model.Ws_BookList
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
