Imports System.Configuration
Imports System.Data.OleDb

Namespace Data.Provider
    Public NotInheritable Class OleDbs
        ''' <summary>
        ''' Conn and Cmd are Shared, so every constructor call replaces them for all instances in
        ''' the process.
        ''' </summary>
        Private Shared Conn As OleDbConnection
        Private Shared Cmd As OleDbCommand

        Public Enum ConnClose
            No = 0
            Yes = 1
        End Enum

        Public Sub New()
            Cmd = New OleDbCommand
            ' Reads the appSettings key EbaiOleDb. A missing key yields Nothing as the connection
            ' string.
            Conn = New OleDbConnection(System.Configuration.ConfigurationSettings.AppSettings("EbaiOleDb"))
        End Sub

        Public Sub New(ByVal ConnectionString As String)
            Cmd = New OleDbCommand
            Conn = New OleDbConnection(ConnectionString)
        End Sub

    End Class
End Namespace
