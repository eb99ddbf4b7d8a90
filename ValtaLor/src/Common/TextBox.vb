' A TextBox that swaps CSS classes on client focus and blur and carries validation settings. The
' write-only CanNull, VaType and VaText store their values in fields. Each instance also creates
' its own regular-expression validator and required-field validator.
Imports System
Imports System.ComponentModel
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
<DefaultPropertyAttribute("Text"), _
ToolboxDataAttribute("<{0}:TextBox runat=server></{0}:TextBox>")> _
Public Class TextBox
    Inherits System.Web.UI.WebControls.TextBox
    Dim _CanNull As Boolean
    Dim _VaType As Common.TBValidaType
    Dim _VaText As String
    ''' <summary>
    ''' The field initializers create one validator pair per TextBox before the constructor body
    ''' runs.
    ''' </summary>
    Protected Rev As New RegularExpressionValidator
    Protected Rfv As New RequiredFieldValidator

    Public WriteOnly Property CanNull() As Boolean
        Set(ByVal Value As Boolean)
            _CanNull = Value
        End Set
    End Property
    Public WriteOnly Property VaType() As Common.TBValidaType
        Set(ByVal Value As Common.TBValidaType)
            _VaType = Value
        End Set
    End Property
    Public WriteOnly Property VaText() As String
        Set(ByVal Value As String)
            _VaText = Value
        End Set
    End Property
    ''' <summary>
    ''' The override adds nothing: get and set pass straight through to the base property, which
    ''' keeps the value in view state.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return MyBase.Text
        End Get
        Set(ByVal Value As String)
            MyBase.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The client scripts flip className between the two styles, and CssClass starts at inputout to
    ''' match the unfocused state.
    ''' </summary>
    Sub New()
        MyBase.Attributes.Add("onfocus", "this.className='inputover';")
        MyBase.Attributes.Add("onblur", "this.className='inputout';")
        MyBase.CssClass = "inputout"

    End Sub
End Class
End Namespace
