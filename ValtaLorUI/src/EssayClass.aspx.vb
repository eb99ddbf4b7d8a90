' Partial admin page holding a DataTable for the current request. Its constructor hooks the Unload
' event, so the table is disposed once the page has finished rendering. Any code that touches Dt
' must therefore run before Unload.
Imports System.Data
Imports ValtaLor.Component
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Partial Public Class EssayClass
    Inherits BasePageAdmin

    Public Dt As New DataTable

    Protected WithEvents EssayClassList As WsTreeView
    Protected WithEvents WsXml As WsButton
    Protected WithEvents WsEdit As WsButton

    Public Sub New()
        AddHandler Unload, AddressOf Page_UnLoad
    End Sub

    Private Sub Page_UnLoad(ByVal sender As Object, ByVal e As EventArgs)
        Dt.Dispose()
    End Sub
End Class
End Namespace
