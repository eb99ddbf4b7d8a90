' Reads a named configuration section through ConfigurationSettings.GetConfig, returning Nothing
' when the section is absent.
Imports System
Imports System.Configuration
Namespace Provider
    Public Class ConfigProvider
        ''' <summary>
        ''' Xml is 0 and Html is 1.
        ''' </summary>
        Enum CacheFileType As Integer
            Xml = 0
            Html = 1
        End Enum
        Public Shared Function GetConfig(ByVal Names As String) As Object
            Return ConfigurationSettings.GetConfig(Names)
        End Function
    End Class
End Namespace
