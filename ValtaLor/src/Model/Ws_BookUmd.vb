' Gathers the parts of one UMD book through write-only setters: author, title, length, vendor, a
' summary byte array, an array of chapter offsets, two chapter lists, an id, content text, a cover
' image path, a URL and a seed value. Setters store arguments in private fields unchanged, and no
' getter exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookUmd

#Region " 变量定义 "
        Private _Author As String
        ''' <summary>
        ''' _BookSum and _ChapOff are arrays, so their setters store the caller's array reference.
        ''' Later changes to those arrays are visible here.
        ''' </summary>
        Private _BookSum As Byte()
        Private _ChapOff As Integer()
        ''' <summary>
        ''' Both lists start as Nothing, unlike Ws_BookJar's chapter list, which starts empty, so
        ''' code here must not assume a list exists before its setter runs.
        ''' </summary>
        Private _ChapStr As ArrayList
        Private _Chapter As ArrayList
        Private _Cid As Integer
        Private _Content As String
        Private _BookImg As String
        ''' <summary>
        ''' _PgkSeed is Short, so it holds -32,768 to 32,767.
        ''' </summary>
        Private _PgkSeed As Short
        Private _BookUmdUrl As String
        Private _BookTitle As String
        ''' <summary>
        ''' _BookLen is Long, matching Ws_BookList's booklen.
        ''' </summary>
        Private _BookLen As Long
        Private _Vendor As String
#End Region

#Region " 属性 "
        Public WriteOnly Property Author() As String
            Set(ByVal Value As String)
                _Author = Value
            End Set
        End Property
        Public WriteOnly Property BookSum() As Byte()
            Set(ByVal Value As Byte())
                _BookSum = Value
            End Set
        End Property
        ''' <summary>
        ''' Nothing in the setter checks that ChapOff has as many entries as ChapStr or Chapter.
        ''' </summary>
        Public WriteOnly Property ChapOff() As Integer()
            Set(ByVal Value As Integer())
                _ChapOff = Value
            End Set
        End Property
        Public WriteOnly Property ChapStr() As ArrayList
            Set(ByVal Value As ArrayList)
                _ChapStr = Value
            End Set
        End Property
        Public WriteOnly Property Chapter() As ArrayList
            Set(ByVal Value As ArrayList)
                _Chapter = Value
            End Set
        End Property
        Public WriteOnly Property Cid() As Integer
            Set(ByVal Value As Integer)
                _Cid = Value
            End Set
        End Property
        Public WriteOnly Property Content() As String
            Set(ByVal Value As String)
                _Content = Value
            End Set
        End Property
        Public WriteOnly Property BookImg() As String
            Set(ByVal Value As String)
                _BookImg = Value
            End Set
        End Property
        Public WriteOnly Property PgkSeed() As Short
            Set(ByVal Value As Short)
                _PgkSeed = Value
            End Set
        End Property
        Public WriteOnly Property BookUmdUrl() As String
            Set(ByVal Value As String)
                _BookUmdUrl = Value
            End Set
        End Property
        Public WriteOnly Property BookTitle() As String
            Set(ByVal Value As String)
                _BookTitle = Value
            End Set
        End Property
        Public WriteOnly Property BookLen() As Long
            Set(ByVal Value As Long)
                _BookLen = Value
            End Set
        End Property
        Public WriteOnly Property Vendor() As String
            Set(ByVal Value As String)
                _Vendor = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
