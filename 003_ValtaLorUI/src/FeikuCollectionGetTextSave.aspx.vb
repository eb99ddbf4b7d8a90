Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports ValtaLor.Common
Imports ValtaLor.Provider
Namespace Admin
Partial Class FeikuCollectionGetTextSave
    Inherits BasePageAdmin
	''' <summary>
	''' Instance fields, each starting empty on every request, like those on CollectionGetTextSave.
	''' </summary>
	Public CInfo As New Model.CollectionInfo()
	Public Rule As New Model.Ws_GetDataRule()
	Public ChapterArray As New ArrayList()
	Public Gdt As New DataTable()
	Public Sub New()
	End Sub
	Shared Sub New()
		Global.InfaceValtaLor.Startup()
	End Sub
End Class
End Namespace
