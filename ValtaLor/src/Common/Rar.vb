' Wraps a Ws_Rar model and holds an argument template with three format placeholders.
Imports System
Namespace Common
Public Class Rar
    Private RarInfo As New ValtaLor.Model.Ws_Rar
    Private ArgsFormat As String = "-inul -idp{0} -y u {1}.rar -ap{2}"
    Public Sub New(ByVal Rars As ValtaLor.Model.Ws_Rar)
        RarInfo = Rars
    End Sub

End Class
End Namespace
