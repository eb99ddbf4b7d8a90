' Holds one VIP chapter's text through write-only setters. It has the same layout as
' Ws_BookTxtChapter, with bookviptext in place of booktext.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider
Namespace Model
    Public Class Ws_BookVipChapter
#Region " 变量定义 "
        Private _id As Long
        Private _bookid As Integer
        ''' <summary>
        ''' booktextid is Long, the same type as Ws_BookChapter's id, so chapter ids carry over
        ''' without narrowing.
        ''' </summary>
        Private _booktextid As Long
        Private _bookviptext As String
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
        Public WriteOnly Property bookviptext() As String
            Set(ByVal Value As String)
                _bookviptext = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
