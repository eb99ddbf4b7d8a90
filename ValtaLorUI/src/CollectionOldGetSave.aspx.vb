' Admin page whose constructor hooks Page_Load to the Load event; startup is run once by the
' shared constructor.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class CollectionOldGetSave
    Inherits BasePageAdmin
	Public Sub New()
		AddHandler Load, AddressOf Page_Load
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
	Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs)
	End Sub
End Class
End Namespace
