' Admin page with a delete button and a pagination model; the shared constructor calls startup
' once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionOldRule
    Inherits BasePageAdmin
	Protected WithEvents WsDel As WsButton
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
