Imports System
Imports System.Drawing
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Web.UI.Design
Imports System.Drawing.Design

Namespace Common
''' <summary>
''' A page control that holds a folder path and a Formatter of display settings; the constructor
''' fills both with defaults, and the FolderPath setter replaces the folder.
''' </summary>
<DefaultProperty("Text"), _
ToolboxData("<{0}:WsFileView runat=server></{0}:WsFileView>")> _
Public Class WsFileView
    Inherits System.Web.UI.Control

    Dim _FolderPath As String
    ''' <summary>
    ''' Created along with the control, so Format never returns Nothing, and callers change its
    ''' members rather than replace it.
    ''' </summary>
    Dim _Format As New Formatter


    ''' <summary>
    ''' Write-only, so the folder can be set but never read back.
    ''' </summary>
    Public WriteOnly Property FolderPath() As String
        Set(ByVal Value As String)
            _FolderPath = Value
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
        ' The folder default is site-rooted, while ImagePath above stays relative to the page;
        ' FolderPath replaces this default.
        _FolderPath = "/Skin/"

    End Sub

#End Region


End Class
End Namespace
