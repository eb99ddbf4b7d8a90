' Stores an id, a corpusid, a userid and a title through write-only setters into private fields.
' No getter exists, so only this class can read the values back.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_AuthorCorpusClass
#Region " 变量定义 "
        Private _id As Long
        ''' <summary>
        ''' corpusid is Integer while id and userid are Long, so a corpus number above 2,147,483,647
        ''' cannot be stored here.
        ''' </summary>
        Private _corpusid As Integer
        Private _userid As Long
        Private _title As String
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property corpusid() As Integer
            set(ByVal Value As Integer)
                _corpusid = Value
            End Set
        End Property
        Public WriteOnly Property userid() As Long
            Set(ByVal Value As Long)
                _userid = Value
            End Set
        End Property
        Public WriteOnly Property title() As String
            Set(ByVal Value As String)
                _title = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
