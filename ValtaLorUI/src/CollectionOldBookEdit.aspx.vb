' Admin page with a BookID list box, a SearchText box, search and edit buttons and a WsEditID
' hidden input; startup runs once before use.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionOldBookEdit
    Inherits BasePageAdmin
	Protected WithEvents BookID As ListBox
	Protected WithEvents WsSearch As WsButton
	Protected WithEvents SearchText As Common.TextBox
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsEditID As HtmlControls.HtmlInputHidden
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
