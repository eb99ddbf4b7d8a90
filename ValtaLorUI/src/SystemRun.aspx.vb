' Declares no members and depends on BasePageAdmin for its behaviour.
Imports ValtaLor.BLL
Imports ValtaLor.Provider

Namespace Admin
Public Class SystemRun
    Inherits BasePageAdmin

End Class
End Namespace
