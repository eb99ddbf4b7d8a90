' A user control for bar settings. Its setters store the enabled flag, the current value, the
' total and the table width in private fields. As in Bar, none of these values can be read back
' through the properties.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace Common
Public Class BarJs
    Inherits UserControl
    Dim FullText As String
    Dim TotalValue As Integer
    Dim CurrentValue As Integer
    Dim WidthTable As Integer
    Dim Enables As Boolean
    Public WriteOnly Property Enable() As Boolean
        Set(ByVal Value As Boolean)
            Enables = Value
        End Set
    End Property
    Public WriteOnly Property Current() As Integer
        Set(ByVal Value As Integer)
            CurrentValue = Value
        End Set
    End Property
    Public WriteOnly Property Total() As Integer
        Set(ByVal Value As Integer)
            TotalValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The String value converts to Integer on assignment: "200" stores 200, while a non-numeric
    ''' text such as "auto" throws InvalidCastException.
    ''' </summary>
    Public WriteOnly Property Width() As String
        Set(ByVal Value As String)
            WidthTable = Value
        End Set
    End Property

End Class
End Namespace
