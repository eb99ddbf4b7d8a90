' HTTP module whose Init and Dispose are empty, so registering it adds no handlers.
Imports System.Web
Imports System.Web.Caching
Namespace Provider
    ''' <summary>
    ''' 配置模块
    ''' </summary>
    Public Class ConfigModule : Implements IHttpModule
        Public Sub Dispose() Implements IHttpModule.Dispose

        End Sub

        Public Sub Init(ByVal context As HttpApplication) Implements IHttpModule.Init

        End Sub
    End Class 'ConfigModule
End Namespace
