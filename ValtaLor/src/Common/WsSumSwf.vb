' A server Control that gathers a DataTable, three string settings named for value, text and
' colour, a ColorSet flag and a Formatter. All inputs are write-only, and Format returns the
' control's own Formatter instance.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.Design
Imports System.Data
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Design

Namespace Common
<DefaultProperty("Text"), _
ToolboxData("<{0}:WsSumSwf runat=server></{0}:WsSumSwf>")> _
Public Class WsSumSwf
    Inherits System.Web.UI.Control


    ''' <summary>
    ''' Unlike in WsCorpusView and WsTreeView, this table has no initializer and stays Nothing until
    ''' DataBinds is set.
    ''' </summary>
    Dim _DataBinds As DataTable
    Dim _Format As New Formatter
    Dim _ColorSet As Boolean = False
    Dim _ValueRow As String
    Dim _TextRow As String
    Dim _ColorRow As String


    ''' <summary>
    ''' ValueRow, TextRow and ColorRow only store strings; nothing here compares them with the
    ''' table's columns.
    ''' </summary>
    Public WriteOnly Property ValueRow() As String
        Set(ByVal Value As String)
            _ValueRow = Value
        End Set
    End Property

    Public WriteOnly Property TextRow() As String
        Set(ByVal Value As String)
            _TextRow = Value
        End Set
    End Property

    Public WriteOnly Property ColorRow() As String
        Set(ByVal Value As String)
            _ColorRow = Value
        End Set
    End Property

    Public WriteOnly Property DataBinds() As DataTable
        Set(ByVal Value As DataTable)
            _DataBinds = Value
        End Set
    End Property

    Public WriteOnly Property ColorSet() As Boolean
        Set(ByVal Value As Boolean)
            _ColorSet = Value
        End Set
    End Property

    Public ReadOnly Property Format() As Common.Formatter
        Get
            Return _Format
        End Get
    End Property


#Region " Constructor "
    Sub New()
        ' Rooted at the site root, so the path does not depend on the page's folder.
        _Format.ImagePath = "/Images/"
    End Sub

#End Region
End Class
End Namespace
