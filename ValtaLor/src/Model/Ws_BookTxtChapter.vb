' Holds one chapter's text through write-only setters: a row id, the book id, the chapter id and
' the text string. Each goes into a private field with no check, and no getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookTxtChapter
#Region " 变量定义 "
        Private _id As Long
        Private _bookid As Integer
        ''' <summary>
        ''' booktextid is Long, the same type as Ws_BookChapter's id, so chapter ids carry over
        ''' without narrowing.
        ''' </summary>
        Private _booktextid As Long
        Private _booktext As String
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
        Public WriteOnly Property booktextid() As Long
            Set(ByVal Value As Long)
                _booktextid = Value
            End Set
        End Property
        Public WriteOnly Property booktext() As String
            Set(ByVal Value As String)
                _booktext = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
