' Admin page exposing a Panel and five WsButton fields. All of them are declared WithEvents, so
' event handlers can bind to them with Handles clauses instead of AddHandler calls.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class DataMaintenance
    Inherits BasePageAdmin

    Protected WithEvents logins As System.Web.UI.WebControls.Panel
    Protected WithEvents WsLogin As WsButton
    Protected WithEvents WsKillAll As WsButton
    Protected WithEvents Wsbf As WsButton
    Protected WithEvents Wshf As WsButton
    Protected WithEvents Wsss As WsButton

End Class
End Namespace
