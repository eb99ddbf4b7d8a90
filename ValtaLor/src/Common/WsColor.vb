' An Image control that opens a colour dialog on click. Its constructor sets the Formatter's path
' to /Images/, an onclick call to ColorDialogShow, a hand cursor and a Color.gif image URL.
Imports System
Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
<DefaultPropertyAttribute("Text"), _
ToolboxDataAttribute("<{0}:WsColor runat=server></{0}:WsColor>")> _
Public Class WsColor
    Inherits Image
    Dim _TbName As String
    Dim _Format As New ValtaLor.Common.Formatter
    Public WriteOnly Property TbName() As String
        Set(ByVal Value As String)
            _TbName = Value
        End Set
    End Property
    Public ReadOnly Property Format() As Common.Formatter
        Get
            Return _Format
        End Get
    End Property
    Sub New()
        _Format.ImagePath = "/Images/"
        ' '{0}' and the {1} in the image URL below are placeholders, kept as literal text unless
        ' other code formats them.
        Attributes.Add("onclick", "ColorDialogShow('{0}');")
        Attributes.Add("style", "cursor:hand;")
        ImageUrl = "{1}Color.gif"

    End Sub
End Class
End Namespace
