' Admin page with an edits panel, two buttons, a WsState hidden input and a DataTable that the
' page disposes when it unloads.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookClass
    Inherits BasePageAdmin
	Protected WithEvents edits As Panel
	Protected WithEvents WsXml As WsButton
	Protected WithEvents WsEdit As WsButton
	Protected WithEvents WsState As HtmlControls.HtmlInputHidden
	Public Dt As New DataTable()
	Public Sub New()
		' Wiring the handler in the constructor attaches the cleanup to every instance.
		AddHandler Unload, AddressOf Page_UnLoad
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
	Private Sub Page_UnLoad(ByVal sender As Object, ByVal e As EventArgs)
		Dt.Dispose()
	End Sub
End Class
End Namespace
