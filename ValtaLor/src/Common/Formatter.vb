' A settings holder used by Calendar, WsColor, WsCanelButton, WsCorpusView, WsSumSwf and
' WsTreeView. Each of these creates its own Formatter and exposes it through a read-only Format
' property, so pages change values on that instance rather than replacing it. Every property here
' is write-only and stores its value in one private field. The controls' constructors preset
' ImagePath, and some also preset Width.
Imports System
Imports System.Web
Namespace Common
Public Class Formatter
    Dim _Image As String
    Dim _ImagePath As String
    Dim _Title As String
    Dim _Value As String
    Dim _Text As String
    ''' <summary>
    ''' Width and Height default to 0, and the enable flag to False, until they are set.
    ''' </summary>
    Dim _Width As Integer
    Dim _Height As Integer
    Dim _Enable As Boolean
    Dim _SrcOk As String
    Dim _SrcCancle As String
    Public WriteOnly Property Image As String
        Set(ByVal Value As String)
            _Image = Value
        End Set
    End Property
    Public WriteOnly Property ImagePath As String
        Set(ByVal Value As String)
            _ImagePath = Value
        End Set
    End Property
    Public WriteOnly Property Title As String
        Set(ByVal Value As String)
            _Title = Value
        End Set
    End Property
    Public WriteOnly Property Text As String
        Set(ByVal Value As String)
            _Text = Value
        End Set
    End Property
    Public WriteOnly Property Value As String
        Set(ByVal Value As String)
            _Value = Value
        End Set
    End Property
    Public WriteOnly Property Width As Integer
        Set(ByVal Value As Integer)
            _Width = Value
        End Set
    End Property
    Public WriteOnly Property Height As Integer
        Set(ByVal Value As Integer)
            _Height = Value
        End Set
    End Property
    Public WriteOnly Property Enable As Boolean
        Set(ByVal Value As Boolean)
            _Enable = Value
        End Set
    End Property
    Public WriteOnly Property SrcOk As String
        Set(ByVal Value As String)
            _SrcOk = Value
        End Set
    End Property
    Public WriteOnly Property SrcCancle As String
        Set(ByVal Value As String)
            _SrcCancle = Value
        End Set
    End Property
End Class
End Namespace
