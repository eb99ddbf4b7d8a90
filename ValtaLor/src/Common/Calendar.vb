' An Image server control that opens a calendar popup. Its constructor points its Formatter at
' /Images/Calendar/, wires a client onclick call and sets the image URL. Type and TbName are
' write-only. Format returns the control's own Formatter, so pages adjust that instance in place.
Imports System
Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
<DefaultPropertyAttribute("Text"), _
ToolboxDataAttribute("<{0}:Calendar runat=server></{0}:Calendar>")> _
Public Class Calendar
    Inherits Image
    Dim _Type As CalendarDateFormat
    Dim _TbName As String
    Dim _Format As New ValtaLor.Common.Formatter
    Public WriteOnly Property Type() As CalendarDateFormat
        Set(ByVal Value As CalendarDateFormat)
            _Type = Value
        End Set
    End Property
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
        _Format.ImagePath = "/Images/Calendar/"
        ' The braces {0} and {1} are stored as literal text in the attribute and stay that way
        ' unless other code formats the string.
        Attributes.Add("onclick", "popUpCalendar(this,'{0}','{1}');")
        ' This is a URL template with placeholder {3}, not a resolved path.
        ImageUrl = "{3}Calendar.gif"
    End Sub
End Class
End Namespace
