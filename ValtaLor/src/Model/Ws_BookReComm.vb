' Stores one recommendation entry through write-only setters: its own id, the id and title of its
' recommendation group, the id and title of the book, and an order value. Values go into private
' fields unchecked, and no getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookReComm
#Region " 变量定义 "
        Private _id As Integer
        ''' <summary>
        ''' brmid and brmtitle are set separately, as are bookid and booktitle, so nothing keeps
        ''' either pair in agreement.
        ''' </summary>
        Private _brmid As Integer
        Private _brmtitle As String
        Private _bookid As Integer
        Private _booktitle As String
        ''' <summary>
        ''' bookorder defaults to 0, so entries with no order set all share 0.
        ''' </summary>
        Private _bookorder As Integer
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property brmid() As Integer
            Set(ByVal Value As Integer)
                _brmid = Value
            End Set
        End Property
        Public WriteOnly Property brmtitle() As String
            Set(ByVal Value As String)
                _brmtitle = Value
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
        Public WriteOnly Property bookorder() As Integer
            Set(ByVal Value As Integer)
                _bookorder = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
