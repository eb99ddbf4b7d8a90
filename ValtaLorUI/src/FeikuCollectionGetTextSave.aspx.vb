' Admin page that builds a CollectionInfo, a Ws_GetDataRule, an ArrayList and a DataTable for each
' instance, hooking Page_Load at construction; startup runs once per type.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Public Class FeikuCollectionGetTextSave
    Inherits BasePageAdmin
	Public CInfo As New Model.CollectionInfo()
	Public Rule As New Model.Ws_GetDataRule()
	Public ChapterArray As New ArrayList()
	Public Gdt As New DataTable()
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
