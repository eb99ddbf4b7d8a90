' Holds the ASP.NET cache and the "System" configuration section in shared fields, loaded once on
' first use during a request. It also declares shared fields for a connection string and a
' MySqlConnection, which are shared across all requests in the application.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.Caching
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports ValtaLor.Model

Namespace Provider.Validate
    Public Class PassPort
        Private Shared ObjCache As Caching.Cache
        Private Shared InfoSys As SysInfo
        Private Shared InfoUser As UserInfo
        Private Shared InfoPassPort As PassPortInfo
        Private Shared SqlConn As String
        Private Shared MySqlConn As MySqlConnection
        Shared Sub New()
            ObjCache = HttpContext.Current.Cache
            InfoSys = ConfigProvider.GetConfig("System")
        End Sub
    End Class
End Namespace
