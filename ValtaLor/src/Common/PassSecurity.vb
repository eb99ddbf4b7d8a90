' A web control that reports a password security level and renders itself as an image. Before
' rendering, it emits its script and adds a property-change attribute. Render then writes the
' attributes and the image.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Common
Partial Public Class PassSecurity
    Inherits WebControl
    ''' <summary>
    ''' Length bounds kept as read-only fields: 6 as the minimum and 30 as the good length, beside
    ''' five security levels.
    ''' </summary>
    Protected ReadOnly GoodPassLength As Int16 = 30, MinPassLength As Int16 = 6
    Protected ReadOnly _SecurityLevels As Integer = 5
    Private mImagePath As String = "/Images/Pass/"
    Private mPassTextBox As String
    ReadOnly Property SecurityLevel() As Integer
        Get
            Return GetSecurityLevel()
        End Get
    End Property
    Public Property ImagePath() As String
        Get
        End Get
        Set(ByVal Value As String)
            mImagePath = Value
        End Set
    End Property
    Public Property PassTextBox() As String
        Get
        End Get
        Set(ByVal Value As String)
            mPassTextBox = Value
        End Set
    End Property
    ''' <summary>
    ''' The script and the attribute are added during pre-render so that both exist before Render
    ''' writes the tag.
    ''' </summary>
    Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
        Me.RenderJavaScript()
        Me.AddOnPropertyChangeAttribute()
    End Sub
    ''' <summary>
    ''' Attributes are queued on the writer first so they land on the element that RenderAsImage
    ''' opens.
    ''' </summary>
    Protected Overrides Sub Render(ByVal output As HtmlTextWriter)
        Me.AddAttributesToRender(output)
        Me.RenderAsImage(output)
    End Sub
End Class
End Namespace
