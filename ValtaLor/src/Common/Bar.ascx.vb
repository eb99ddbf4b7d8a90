' A user control that takes bar settings through write-only properties: an enabled flag, a current
' value, a total and a table width. Each setter stores its value in one private field, and none of
' them can be read back from outside.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace Common
Public Class Bar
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
    ''' Width is typed String but is stored in an Integer field, so VB converts it on assignment:
    ''' "120" stores 120, while "80%" throws InvalidCastException.
    ''' </summary>
    Public WriteOnly Property Width() As String
        Set(ByVal Value As String)
            WidthTable = Value
        End Set
    End Property
#Region "Web"
#End Region
End Class
End Namespace
