' Carries one comment record through write-only setters. It holds the comment id, the book id and
' title, the user id and name, the comment title, text and time, and three Boolean flags. Setters
' copy values into private fields one by one and never cross-check pairs such as userid and
' username, so they can disagree. No getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookComment
#Region " 变量定义 "
        Private _id As Long
        ''' <summary>
        ''' bookid is Integer and userid is Long, matching the book and user id types used by the
        ''' other classes here.
        ''' </summary>
        Private _bookid As Integer
        Private _booktitle As String
        Private _userid As Long
        Private _username As String
        Private _bookcommenttitle As String
        Private _bookcomment As String
        ''' <summary>
        ''' An unset bookcommenttime keeps the Date default of year 1, midnight, rather than the
        ''' time of posting.
        ''' </summary>
        Private _bookcommenttime As Date
        ''' <summary>
        ''' The three flags (fo, j, onoff) start False until their setters pass True.
        ''' </summary>
        Private _bookcommentfo As Boolean
        Private _bookcommentj As Boolean
        Private _bookcommentonoff As Boolean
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
        Public WriteOnly Property userid() As Long
            Set(ByVal Value As Long)
                _userid = Value
            End Set
        End Property
        Public WriteOnly Property username() As String
            Set(ByVal Value As String)
                _username = Value
            End Set
        End Property
        Public WriteOnly Property bookcommenttitle() As String
            Set(ByVal Value As String)
                _bookcommenttitle = Value
            End Set
        End Property
        Public WriteOnly Property bookcomment() As String
            Set(ByVal Value As String)
                _bookcomment = Value
            End Set
        End Property
        Public WriteOnly Property bookcommenttime() As Date
            Set(ByVal Value As Date)
                _bookcommenttime = Value
            End Set
        End Property
        Public WriteOnly Property bookcommentfo() As Boolean
            Set(ByVal Value As Boolean)
                _bookcommentfo = Value
            End Set
        End Property
        Public WriteOnly Property bookcommentj() As Boolean
            Set(ByVal Value As Boolean)
                _bookcommentj = Value
            End Set
        End Property
        Public WriteOnly Property bookcommentonoff() As Boolean
            Set(ByVal Value As Boolean)
                _bookcommentonoff = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
