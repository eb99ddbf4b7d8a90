' Admin page with a BookIDs list box, delete and search buttons, a searchs panel, a WsState hidden
' input and pagination; startup runs once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookVoteList
    Inherits BasePageAdmin
	Protected WithEvents BookIDs As ListBox
	Protected WithEvents WsDel As WsButton
	Protected WithEvents searchs As Panel
	Protected WithEvents WsSearch As WsButton
	Protected WithEvents WsState As HtmlControls.HtmlInputHidden
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
