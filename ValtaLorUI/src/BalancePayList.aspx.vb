' Admin list page with a pagination model and three event-bound buttons; the shared constructor
' runs startup once before the type is used.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BalancePayList
    Inherits BasePageAdmin
	Public PageInation As New Model.PageInation
	Protected WithEvents WsSearch As WsButton
	Protected WithEvents WsChecked As WsButton
	Protected WithEvents WsCheckedRe As WsButton
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
