' Admin page with a search button, a pagination model and a DataTable disposed at unload, so each
' page instance frees its table; startup runs once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookUpdateList
    Inherits BasePageAdmin
	Protected WithEvents WsSearch As WsButton
	Public PageInation As New Model.PageInation
	Public Dt As New DataTable()
	Public Sub New()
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
