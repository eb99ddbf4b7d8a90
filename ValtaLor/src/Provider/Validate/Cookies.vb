' Holds the ASP.NET cache and the "System" configuration section in shared fields, loaded once on
' first use of the type. That first use needs an active HTTP request, and the section must convert
' to SysInfo or an InvalidCastException is thrown.
Imports System.Web
Imports System.Web.UI
Imports System.Web.Caching
Imports System.Web.Security
Imports ValtaLor.Model
Namespace Provider.Validate
    Public Class Cookies
        Private Shared ObjCache As Caching.Cache
        Private Shared InfoSys As SysInfo
        Private Shared InfoUser As UserInfo
        Private Shared InfoPassPort As Model.PassPortInfo
        Shared Sub New()
            ObjCache = HttpContext.Current.Cache
            InfoSys = ConfigProvider.GetConfig("System")
        End Sub
    End Class
End Namespace
