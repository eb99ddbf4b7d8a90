' Stores one recommendation group through write-only setters: an id, a category id, a title and a
' booknum count. Each value is copied into a private field with no check, and no getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookReCommClass
#Region " 变量定义 "
        Private _id As Integer
        Private _nclassid As Integer
        Private _title As String
        ''' <summary>
        ''' booknum is Integer and defaults to 0 until set, and the setter accepts negative values.
        ''' </summary>
        Private _booknum As Integer
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property nclassid() As Integer
            Set(ByVal Value As Integer)
                _nclassid = Value
            End Set
        End Property
        Public WriteOnly Property title() As String
            Set(ByVal Value As String)
                _title = Value
            End Set
        End Property
        Public WriteOnly Property booknum() As Integer
            Set(ByVal Value As Integer)
                _booknum = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
