' Admin page whose instance constructor is empty; startup is called once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookMakeEbook
    Inherits BasePageAdmin
	Public Sub New()
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
