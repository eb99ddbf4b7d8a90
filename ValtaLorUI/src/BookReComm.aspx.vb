' Admin page with two search buttons, a checkbox, a drop-down, a BookID list box, a panel, a
' WsState hidden input and pagination; startup runs once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookReComm
    Inherits BasePageAdmin
	Protected WithEvents WsSearchA As WsButton
	Protected WithEvents SearchType As CheckBox
	Protected WithEvents brmid As Common.DropDownList
	Protected WithEvents BookID As ListBox
	Protected WithEvents lists As Panel
	Protected WithEvents WsSearch As WsButton
	Protected WithEvents WsState As HtmlControls.HtmlInputHidden
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
