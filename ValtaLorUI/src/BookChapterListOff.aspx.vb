' Admin page with a single pagination model field; its shared constructor calls startup once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookChapterListOff
    Inherits BasePageAdmin
	Public PageInation As New Model.PageInation
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
