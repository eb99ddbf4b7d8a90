' Admin page exposing one edit button, with startup run once by the shared constructor.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookApply
    Inherits BasePageAdmin
	Protected WithEvents WsEdit As WsButton
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
