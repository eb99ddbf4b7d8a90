' Admin page with a radio list, a BookNum text box, update, delete and edit buttons, a WsState
' hidden input and a pagination model; startup runs once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookReCommClass
    Inherits BasePageAdmin
	Protected WithEvents OutNclass As RadioButtonList
	Protected WithEvents BookNum As Common.TextBox
	Protected WithEvents WsUpdate As WsButton
	Protected WithEvents WsDel As WsButton
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsState As HtmlControls.HtmlInputHidden
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
