Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    ''' <summary>
    ''' Write-only comment on an author. authorid and userid are both Long, and username is a copy
    ''' kept beside userid.
    ''' </summary>
    Public Class Ws_AuthorComment
#Region " 变量定义 "
        ''' <summary>
        ''' id is a Long, so it holds values above 2,147,483,647, unlike the Integer id of
        ''' Ws_AuthorCorpus or Ws_BookApply.
        ''' </summary>
        Private _id As Long
        ''' <summary>
        ''' authorid and userid are separate fields. Setting one never checks or changes the other,
        ''' so a comment can name any pair of numbers.
        ''' </summary>
        Private _authorid As Long
        Private _userid As Long
        ''' <summary>
        ''' The setter stores whatever string it gets, including Nothing or an empty string. Nothing
        ''' here compares it against userid.
        ''' </summary>
        Private _username As String
        ''' <summary>
        ''' comment text is kept exactly as passed. No trimming, length limit or null test happens
        ''' when it is set.
        ''' </summary>
        Private _comment As String
        ''' <summary>
        ''' commenttime stays at Date.MinValue until set, and commentonoff stays False.
        ''' </summary>
        Private _commenttime As Date
        Private _commentonoff As Boolean
#End Region

#Region " 属性 "
        ''' <summary>
        ''' Each setter in this region assigns one field and returns. The order in which a caller
        ''' sets them does not matter, and setting one twice keeps the last value.
        ''' </summary>
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property authorid() As Long
            Set(ByVal Value As Long)
                _authorid = Value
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
        Public WriteOnly Property comment() As String
            Set(ByVal Value As String)
                _comment = Value
            End Set
        End Property
        Public WriteOnly Property commenttime() As Date
            Set(ByVal Value As Date)
                _commenttime = Value
            End Set
        End Property
        Public WriteOnly Property commentonoff() As Boolean
            Set(ByVal Value As Boolean)
                _commentonoff = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
