' Holds two records, Ws_EbookMake and Ws_EbookDown, whose values can only be written. Each setter
' copies its value unchanged into a private field of the same type. Neither class validates or
' reads back what it stores, so Nothing strings, zero or negative numbers are kept exactly as set.
' In both classes a shared constructor calls InfaceValtaLor.Startup once, before the class is
' first used.
Namespace Model

#Region "ebook"
''' <summary>
''' Ws_NetSql.Ws_EbookMake
''' </summary>
Public Class Ws_EbookMake
    ''' <summary>
    ''' id is a Long while bookid is an Integer. An id such as 3000000000 fits here, but converting
    ''' it for bookid would throw OverflowException.
    ''' </summary>
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property bookid() As Integer
        Set(ByVal Value As Integer)
            _bookid = Value
        End Set
    End Property
    Public WriteOnly Property booktitle() As string
        Set(ByVal Value As string)
            _booktitle = Value
        End Set
    End Property
    Public WriteOnly Property ebookstate() As Integer
        Set(ByVal Value As Integer)
            _ebookstate = Value
        End Set
    End Property
    Public WriteOnly Property jarstate() As Integer
        Set(ByVal Value As Integer)
            _jarstate = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs once per class, before the first New or shared access. If Startup throws, every later
    ''' use of Ws_EbookMake raises TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _bookid As Integer
    Private _booktitle As String
    Private _ebookstate As Integer
    Private _jarstate As Integer
#End Region

End Class
''' <summary>
''' Ws_NetSql.Ws_EbookDown
''' </summary>
Public Class Ws_EbookDown
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property bookid() As Integer
        Set(ByVal Value As Integer)
            _bookid = Value
        End Set
    End Property
    ''' <summary>
    ''' Until set, _maketime keeps the DateTime default, DateTime.MinValue; no current time is
    ''' filled in.
    ''' </summary>
    Public WriteOnly Property maketime() As DateTime
        Set(ByVal Value As DateTime)
            _maketime = Value
        End Set
    End Property
    Public WriteOnly Property jarsize() As Integer
        Set(ByVal Value As Integer)
            _jarsize = Value
        End Set
    End Property
    Public WriteOnly Property filename() As string
        Set(ByVal Value As string)
            _filename = Value
        End Set
    End Property
    Public WriteOnly Property filesize() As Integer
        Set(ByVal Value As Integer)
            _filesize = Value
        End Set
    End Property
    Public WriteOnly Property filestate() As Integer
        Set(ByVal Value As Integer)
            _filestate = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _bookid As Integer
    Private _maketime As DateTime
    Private _jarsize As Integer
    Private _filename As String
    Private _filesize As Integer
    Private _filestate As Integer
#End Region

End Class
#End Region

End Namespace
