' Admin page with pagination and Ws_BookList models, each new per page instance; startup is called
' once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookChapterListVip
    Inherits BasePageAdmin
	Public PageInation As New Model.PageInation()
	Public Books As New Model.Ws_BookList()
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
