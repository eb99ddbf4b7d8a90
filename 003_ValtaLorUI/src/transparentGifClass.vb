Imports System.Drawing.Imaging
Imports ValtaLor.Common
Imports System.Web
Imports System.Web.UI

Namespace Admin
Partial Public Class transparentGifClass
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Load is wired here by hand, so Form1_Load runs on every request.
    ''' </summary>
    Public Sub New()
        AddHandler MyBase.Load, AddressOf Form1_Load
    End Sub

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

End Class
End Namespace
