' Base page that gives derived pages a single SysInfo instance.
Imports System.Web
Imports System.Web.UI
Imports Microsoft.VisualBasic
Imports ValtaLor.Model
Namespace Provider
    Public Class BasePageWb
        Inherits Page
        Protected Friend InfoSys As New SysInfo
    End Class
End Namespace
