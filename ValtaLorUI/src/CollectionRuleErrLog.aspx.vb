' Admin page with WsDel and WsDelAll buttons and a pagination model; startup is invoked once per
' type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionRuleErrLog
    Inherits BasePageAdmin
	Protected WithEvents WsDel As WsButton
	Protected WithEvents WsDelAll As WsButton
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
