' Admin page that attaches Page_Load to the Load event in its constructor; the shared constructor
' runs startup once.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class BookLotSave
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
