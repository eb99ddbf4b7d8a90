' Admin page with a pagination model and edit, delete and search buttons; the shared constructor
' calls startup once before first use.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookSearchList
    Inherits BasePageAdmin
	Public PageInation As New Model.PageInation
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsDel As WsButton
	Protected WithEvents WsSearch As WsButton
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
