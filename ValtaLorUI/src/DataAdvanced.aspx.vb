' Admin page exposing a Panel and one WsButton, both declared WithEvents for handler wiring.
Imports ValtaLor.Common
Imports ValtaLor.Provider

Namespace Admin
Public Class DataAdvanced
    Inherits BasePageAdmin

    Protected WithEvents infos As System.Web.UI.WebControls.Panel
    Protected WithEvents WsLogin As WsButton

End Class
End Namespace
