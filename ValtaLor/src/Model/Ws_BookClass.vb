' Stores one category row through write-only setters: an id, a tid, a title, two switches and a
' text value. Nothing is validated, and no getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookClass
#Region " 变量定义 "
        Private _id As Integer
        ''' <summary>
        ''' tid is an independent Integer, and no setter relates it to id.
        ''' </summary>
        Private _tid As Integer
        Private _title As String
        ''' <summary>
        ''' onoff and collecton both start False, so each is off until explicitly set to True.
        ''' </summary>
        Private _onoff As Boolean
        Private _collecton As Boolean
        Private _collecttext As String
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property tid() As Integer
            Set(ByVal Value As Integer)
                _tid = Value
            End Set
        End Property
        Public WriteOnly Property title() As String
            Set(ByVal Value As String)
                _title = Value
            End Set
        End Property
        Public WriteOnly Property onoff() As Boolean
            Set(ByVal Value As Boolean)
                _onoff = Value
            End Set
        End Property
        Public WriteOnly Property collecton() As Boolean
            Set(ByVal Value As Boolean)
                _collecton = Value
            End Set
        End Property
        Public WriteOnly Property collecttext() As String
            Set(ByVal Value As String)
                _collecttext = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
