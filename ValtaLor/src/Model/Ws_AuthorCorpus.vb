Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    ''' <summary>
    ''' Write-only author collection record. id is Integer while writerid is Long, and writername is
    ''' a stored copy, not looked up from writerid.
    ''' </summary>
    Public Class Ws_AuthorCorpus
#Region " 变量定义 "
        ''' <summary>
        ''' id is Integer, so a Long argument above 2,147,483,647 overflows when it is converted for
        ''' this setter and is never stored.
        ''' </summary>
        Private _id As Integer
        ''' <summary>
        ''' corpustitle, corpustext and corpusimg are plain strings stored as given, with no length
        ''' check, trimming or null test.
        ''' </summary>
        Private _corpustitle As String
        ''' <summary>
        ''' writerid is a Long while id is an Integer, so a caller moving values between them must
        ''' respect the narrower Integer range.
        ''' </summary>
        Private _writerid As Long
        Private _writername As String
        Private _corpustext As String
        ''' <summary>
        ''' corpushits is Long and starts at 0.
        ''' </summary>
        Private _corpushits As Long
        Private _corpusimg As String
        ''' <summary>
        ''' corpusonoff and corpustj start False, and skinid starts at 0.
        ''' </summary>
        Private _corpusonoff As Boolean
        Private _corpustj As Boolean
        Private _skinid As Integer
#End Region

#Region " 属性 "
        ''' <summary>
        ''' No setter in this region has logic beyond one assignment. With no getters, a stored
        ''' value cannot be read back through any member of this class.
        ''' </summary>
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property corpustitle() As String
            Set(ByVal Value As String)
                _corpustitle = Value
            End Set
        End Property
        Public WriteOnly Property writerid() As Long
            Set(ByVal Value As Long)
                _writerid = Value
            End Set
        End Property
        Public WriteOnly Property writername() As String
            Set(ByVal Value As String)
                _writername = Value
            End Set
        End Property
        Public WriteOnly Property corpustext() As String
            Set(ByVal Value As String)
                _corpustext = Value
            End Set
        End Property
        ''' <summary>
        ''' corpushits accepts any Long, including negative ones. Nothing here increments it or
        ''' keeps it non-negative, so the caller must supply the full count.
        ''' </summary>
        Public WriteOnly Property corpushits() As Long
            Set(ByVal Value As Long)
                _corpushits = Value
            End Set
        End Property
        Public WriteOnly Property corpusimg() As String
            Set(ByVal Value As String)
                _corpusimg = Value
            End Set
        End Property
        ''' <summary>
        ''' corpusonoff and corpustj are independent Booleans. Setting one leaves the other as it
        ''' was.
        ''' </summary>
        Public WriteOnly Property corpusonoff() As Boolean
            Set(ByVal Value As Boolean)
                _corpusonoff = Value
            End Set
        End Property
        Public WriteOnly Property corpustj() As Boolean
            Set(ByVal Value As Boolean)
                _corpustj = Value
            End Set
        End Property
        ''' <summary>
        ''' skinid is a plain Integer. The setter does no range check and no lookup, and a negative
        ''' value is stored as given.
        ''' </summary>
        Public WriteOnly Property skinid() As Integer
            Set(ByVal Value As Integer)
                _skinid = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
