' A server Control holding a DataTable and a Formatter. DataBinds replaces the table, which starts
' as a new empty DataTable rather than Nothing. The constructor presets a width of 100 and an
' image path.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data
Imports System.ComponentModel


Namespace Common
<ToolboxData("<{0}:WsCorpusView runat=server></{0}:WsCorpusView>"), _
DefaultProperty("Text")> _
Public Class WsCorpusView
    Inherits System.Web.UI.Control


    Dim _DataBinds As New DataTable
    Dim _Format As New Formatter

    Public WriteOnly Property DataBinds() As DataTable
        Set(ByVal Value As DataTable)
            _DataBinds = Value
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
        ' A relative path, unlike the rooted /Images/ used by WsColor and WsSumSwf.
        _Format.ImagePath = "../Images/List/"
    End Sub

#End Region
End Class
End Namespace
