' Holds the inputs for one book build: an id, a title, a save path, a template string, a home
' title, a root path and an Exe switch. Each write-only setter stores its argument in a private
' field. There are no getters and no checks.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookChm
#Region " 变量定义 "
        Private _BookID As Integer
        Private _BookTitle As String
        Private _BookSavePath As String
        Private _BookTempHtml As String
        Private _HomeTitle As String
        Private _RootPath As String
        ''' <summary>
        ''' The explicit False initializer gives the same value as the Boolean default. It runs on
        ''' construction, so Exe is off until its setter passes True.
        ''' </summary>
        Private _Exe As Boolean = False
#End Region

#Region " 属性 "
        Public WriteOnly Property BookID() As Integer
            Set(ByVal Value As Integer)
                _BookID = Value
            End Set
        End Property
        Public WriteOnly Property BookTitle() As String
            Set(ByVal Value As String)
                _BookTitle = Value
            End Set
        End Property
        ''' <summary>
        ''' Paths are stored exactly as given. Nothing trims them, joins them with RootPath or
        ''' checks that they exist.
        ''' </summary>
        Public WriteOnly Property BookSavePath() As String
            Set(ByVal Value As String)
                _BookSavePath = Value
            End Set
        End Property
        Public WriteOnly Property BookTempHtml() As String
            Set(ByVal Value As String)
                _BookTempHtml = Value
            End Set
        End Property
        Public WriteOnly Property HomeTitle() As String
            Set(ByVal Value As String)
                _HomeTitle = Value
            End Set
        End Property
        Public WriteOnly Property RootPath() As String
            Set(ByVal Value As String)
                _RootPath = Value
            End Set
        End Property
        Public WriteOnly Property Exe() As Boolean
            Set(ByVal Value As Boolean)
                _Exe = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
