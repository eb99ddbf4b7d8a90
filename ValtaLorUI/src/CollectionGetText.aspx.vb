' Admin page with WsEdit and WsRuleBook buttons; its shared constructor calls startup once before
' first use.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionGetText
    Inherits BasePageAdmin
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsRuleBook As WsButton
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
