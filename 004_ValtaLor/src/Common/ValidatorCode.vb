Imports System
Imports System.Web
Imports System.Web.SessionState
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D

Namespace Common
Partial Public Class ValidatorCode
    Implements Web.IHttpHandler, Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' False makes ASP.NET create a new handler for each request instead of reusing one instance.
    ''' </summary>
    Overloads ReadOnly Property IsReusable() As Boolean Implements System.Web.IHttpHandler.IsReusable
        Get
            Return False
        End Get
    End Property
End Class
End Namespace
