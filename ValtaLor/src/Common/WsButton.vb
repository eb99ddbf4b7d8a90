' A Button carrying a message: the Message setter writes the public _Message field, which callers
' can also read or set directly.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Namespace Common
Public Class WsButton
    Inherits Button
    Public _Message As String
    Public WriteOnly Property Message As String
        Set(ByVal Value As String)
            _Message = Value
        End Set
    End Property
End Class
End Namespace
