' Admin page holding a Ws_BookList model and an edit button; startup runs once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookChapter
    Inherits BasePageAdmin
	Public Books As New Model.Ws_BookList()
	Protected WithEvents WsEdit As WsButton
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
