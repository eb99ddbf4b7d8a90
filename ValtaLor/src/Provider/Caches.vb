' Holds the ASP.NET cache in a shared field, fetched once when the type is first used, which
' requires an active HTTP request.
Imports System.Web
Imports System.Web.UI
Imports System.Web.Caching
Namespace Provider
    Public Class Caches
        Private Shared TimeOut As Short
        Private Shared ObjCache As Caching.Cache

        Shared Sub New()
            ObjCache = HttpContext.Current.Cache
        End Sub
    End Class
End Namespace
