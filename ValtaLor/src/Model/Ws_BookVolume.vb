' Stores one volume entry through write-only setters: a row id, the book id and title, a volume
' name and a volume number. Values go into private fields unchecked, and no getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookVolume
#Region " 变量定义 "
        Private _id As Long
        Private _bookid As Integer
        Private _booktitle As String
        Private _booknclass As String
        ''' <summary>
        ''' booknclassnum is Int16, so it holds -32,768 to 32,767. Converting 40000 with CShort
        ''' throws OverflowException.
        ''' </summary>
        Private _booknclassnum As Int16
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property bookid() As Integer
            Set(ByVal Value As Integer)
                _bookid = Value
            End Set
        End Property
        Public WriteOnly Property booktitle() As String
            Set(ByVal Value As String)
                _booktitle = Value
            End Set
        End Property
        Public WriteOnly Property booknclass() As String
            Set(ByVal Value As String)
                _booknclass = Value
            End Set
        End Property
        Public WriteOnly Property booknclassnum() As Int16
            Set(ByVal Value As Int16)
                _booknclassnum = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
