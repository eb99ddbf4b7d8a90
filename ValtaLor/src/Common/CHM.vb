' Wraps a Ws_BookChm model; the constructor replaces the default instance with the argument.
Imports ValtaLor.Data 
Imports ValtaLor.Model 
Namespace Common
Public NotInheritable Class CHM
    Private Book As New ValtaLor.Model.Ws_BookChm
    Public Sub New(ByVal Books As ValtaLor.Model.Ws_BookChm)
        Book = Books
    End Sub
End Class
End Namespace
