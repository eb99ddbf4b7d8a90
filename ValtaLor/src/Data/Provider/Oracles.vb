' Holds one Oracle connection and one command per instance. The default constructor builds the
' connection from the application setting keyed EbaiOracle, and the other constructor uses the
' string passed in. Neither constructor opens the connection or links the command to it.
Imports System.Configuration
Imports System.Data.OracleClient

Namespace Data.Provider
    Public NotInheritable Class Oracles
        ''' <summary>
        ''' Each instance has its own Conn and Cmd.
        ''' </summary>
        Private Conn As OracleConnection
        Private Cmd As OracleCommand

        ''' <summary>
        ''' No maps to 0 and Yes maps to 1, so the enum converts directly to and from those
        ''' integers.
        ''' </summary>
        Public Enum ConnClose
            No = 0
            Yes = 1
        End Enum

        Public Sub New()
            Cmd = New OracleCommand
            Conn = New OracleConnection(System.Configuration.ConfigurationSettings.AppSettings("EbaiOracle"))
        End Sub

        ''' <summary>
        ''' Bypasses the configuration lookup. OracleConnection parses the string on construction,
        ''' so a malformed string throws here.
        ''' </summary>
        Public Sub New(ByVal ConnectionString As String)
            Cmd = New OracleCommand
            Conn = New OracleConnection(ConnectionString)
        End Sub

    End Class
End Namespace
