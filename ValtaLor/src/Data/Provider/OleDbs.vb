' Holds one OLE DB connection and one command per instance. The default constructor builds the
' connection from the application setting keyed EbaiOleDb, and the other constructor uses the
' string passed in. Neither constructor opens the connection or links the command to it.
Imports System.Configuration
Imports System.Data.OleDb

Namespace Data.Provider
    Public NotInheritable Class OleDbs
        ''' <summary>
        ''' Each instance has its own Conn and Cmd.
        ''' </summary>
        Private Conn As OleDbConnection
        Private Cmd As OleDbCommand

        ''' <summary>
        ''' No maps to 0 and Yes maps to 1, so the enum converts directly to and from those
        ''' integers.
        ''' </summary>
        Public Enum ConnClose
            No = 0
            Yes = 1
        End Enum

        Public Sub New()
            Cmd = New OleDbCommand
            Conn = New OleDbConnection(System.Configuration.ConfigurationSettings.AppSettings("EbaiOleDb"))
        End Sub

        ''' <summary>
        ''' Bypasses the configuration lookup. OleDbConnection parses the string on construction, so
        ''' a malformed string throws here rather than when the connection is opened.
        ''' </summary>
        Public Sub New(ByVal ConnectionString As String)
            Cmd = New OleDbCommand
            Conn = New OleDbConnection(ConnectionString)
        End Sub

    End Class
End Namespace
