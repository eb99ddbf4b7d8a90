' Collects what one book package needs through write-only setters: an id, a title, a sums string,
' a chapter list, a save path, a file name, an author, a maker and a size. Only the chapter list
' starts non-empty, because its initializer creates a fresh ArrayList for each instance.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookJar

#Region " 变量定义 "
        Private _id As Integer
        Private _title As String
        Private _sums As String
        ''' <summary>
        ''' The New ArrayList initializer means chapter is an empty list rather than Nothing until
        ''' its setter runs.
        ''' </summary>
        Private _chapter As New ArrayList
        Private _SavePath As String
        Private _FileName As String
        Private _Author As String
        Private _Maker As String
        ''' <summary>
        ''' _Size is Integer, so its ceiling is 2,147,483,647.
        ''' </summary>
        Private _Size As Integer
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property title() As String
            Set(ByVal Value As String)
                _title = Value
            End Set
        End Property
        Public WriteOnly Property sums() As String
            Set(ByVal Value As String)
                _sums = Value
            End Set
        End Property
        ''' <summary>
        ''' The setter stores the caller's ArrayList reference, not a copy. Later changes the caller
        ''' makes to that list show up here, and passing Nothing replaces the initial empty list
        ''' with Nothing.
        ''' </summary>
        Public WriteOnly Property chapter() As ArrayList
            Set(ByVal Value As ArrayList)
                _chapter = Value
            End Set
        End Property
        Public WriteOnly Property SavePath() As String
            Set(ByVal Value As String)
                _SavePath = Value
            End Set
        End Property
        Public WriteOnly Property FileName() As String
            Set(ByVal Value As String)
                _FileName = Value
            End Set
        End Property
        Public WriteOnly Property Author() As String
            Set(ByVal Value As String)
                _Author = Value
            End Set
        End Property
        Public WriteOnly Property Maker() As String
            Set(ByVal Value As String)
                _Maker = Value
            End Set
        End Property
        Public WriteOnly Property Size() As Integer
            Set(ByVal Value As Integer)
                _Size = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
