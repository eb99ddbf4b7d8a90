' Admin page with delete and search buttons and a pagination model; the shared constructor invokes
' startup once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionOldBook
    Inherits BasePageAdmin
	Protected WithEvents WsDel As WsButton
	Protected WithEvents WsSearch As WsButton
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
