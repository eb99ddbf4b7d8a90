' Wraps a Ws_Mail model; the constructor replaces the default instance with the argument.
Imports System.Web
Imports System.Web.Mail
Imports ValtaLor.Model 
Imports Zenleno.Mail 

Namespace Common
Public Class Mail
    Dim M As New ValtaLor.Model.Ws_Mail
    Public Sub New(ByVal Mail As ValtaLor.Model.Ws_Mail)
        M = Mail
    End Sub

End Class
End Namespace
