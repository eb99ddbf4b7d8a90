' Admin page with an integer BookID that starts at zero and a WsEditID hidden input; startup runs
' once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class Book
    Inherits BasePageAdmin
	Public BookID As Integer = 0
	Protected WithEvents WsEditID As HtmlControls.HtmlInputHidden
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
