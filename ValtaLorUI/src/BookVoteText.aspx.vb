' Admin page with delete and edit buttons, an edits panel, a WsEditID hidden input and a
' DataTable; startup runs once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookVoteText
    Inherits BasePageAdmin
	Protected WithEvents WsDel As WsButton
	Protected WithEvents edits As Panel
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsEditID As HtmlControls.HtmlInputHidden
	Public Dt As New DataTable()
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
