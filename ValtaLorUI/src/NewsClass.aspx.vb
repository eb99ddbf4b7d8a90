' Partial admin page holding a DataTable, a Panel and a WsButton. The constructor attaches
' Page_UnLoad to the Unload event, which disposes Dt after rendering, so the table must not be
' used once Unload has run.
Imports ValtaLor.Common
Imports Microsoft.VisualBasic
Imports System.Data
Imports ValtaLor.Provider

Namespace Admin
Partial Public Class NewsClass
    Inherits BasePageAdmin

    Public Dt As New DataTable

    Protected WithEvents edits As System.Web.UI.WebControls.Panel
    Protected WithEvents WsEdit As WsButton

    Public Sub New()
        AddHandler Unload, AddressOf Page_UnLoad
    End Sub

    Private Sub Page_UnLoad(ByVal sender As Object, ByVal e As EventArgs)
        Dt.Dispose()
    End Sub
End Class
End Namespace
