' A server Control holding a DataTable, a RowKey string and a Formatter. The table starts as an
' empty DataTable, so it is not Nothing before DataBinds is set. The constructor presets a width
' of 100 and the relative path ../Images/List/.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.Design
Imports System.Data
Imports System.Collections.Generic 
Imports System.ComponentModel


Namespace Common
<DefaultProperty("Text"), _
ToolboxData("<{0}:WsTreeView runat=server></{0}:WsTreeView>")> _
Public Class WsTreeView
    Inherits System.Web.UI.Control


    Dim _DataBinds As New DataTable
    Dim _Format As New Formatter
    Dim _RowKey As String

    Public WriteOnly Property DataBinds() As DataTable
        Set(ByVal Value As DataTable)
            _DataBinds = Value
        End Set
    End Property

    ''' <summary>
    ''' Any string is stored as given, including Nothing, without checking it against the table.
    ''' </summary>
    Public WriteOnly Property RowKey() As String
        Set(ByVal Value As String)
            _RowKey = Value
        End Set
    End Property

#Region "Property Format"
    Public ReadOnly Property Format() As Common.Formatter
        Get
            Return _Format
        End Get
    End Property
#End Region

#Region " Constructor "
    Sub New()
        _Format.Width = 100
        _Format.ImagePath = "../Images/List/"
    End Sub

#End Region
End Class
End Namespace
