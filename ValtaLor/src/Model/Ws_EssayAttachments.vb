' Holds one attachment's values: userid and essayid, a filetemp flag, path, names, type, size and
' time. They arrive through setter-only properties and are kept in private fields. The class
' checks nothing and reads nothing back, so keeping filepath, filename and fileoldname consistent
' is up to the caller. InfaceValtaLor.Startup runs once, from the shared constructor, before the
' first instance exists.
Namespace Model

#Region "Ws_NetSql.Ws_EssayAttachments"
''' <summary>
''' Ws_NetSql.Ws_EssayAttachments
''' </summary>
Public Class Ws_EssayAttachments
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property userid() As long
        Set(ByVal Value As long)
            _userid = Value
        End Set
    End Property
    Public WriteOnly Property essayid() As long
        Set(ByVal Value As long)
            _essayid = Value
        End Set
    End Property
    ''' <summary>
    ''' _filetemp is False until set, because Boolean fields default to False.
    ''' </summary>
    Public WriteOnly Property filetemp() As Boolean
        Set(ByVal Value As Boolean)
            _filetemp = Value
        End Set
    End Property
    Public WriteOnly Property filepath() As string
        Set(ByVal Value As string)
            _filepath = Value
        End Set
    End Property
    Public WriteOnly Property filename() As string
        Set(ByVal Value As string)
            _filename = Value
        End Set
    End Property
    Public WriteOnly Property filetype() As string
        Set(ByVal Value As string)
            _filetype = Value
        End Set
    End Property
    Public WriteOnly Property fileoldname() As string
        Set(ByVal Value As string)
            _fileoldname = Value
        End Set
    End Property
    ''' <summary>
    ''' filesize is an Integer, so a size above 2147483647 cannot reach it; for example,
    ''' CInt(3000000000L) throws OverflowException before the setter runs.
    ''' </summary>
    Public WriteOnly Property filesize() As Integer
        Set(ByVal Value As Integer)
            _filesize = Value
        End Set
    End Property
    ''' <summary>
    ''' _filetime stays DateTime.MinValue unless a time is set.
    ''' </summary>
    Public WriteOnly Property filetime() As DateTime
        Set(ByVal Value As DateTime)
            _filetime = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _userid As Long
    Private _essayid As Long
    Private _filetemp As Boolean
    Private _filepath As String
    Private _filename As String
    Private _filetype As String
    Private _fileoldname As String
    Private _filesize As Integer
    Private _filetime As DateTime
#End Region

End Class
#End Region

End Namespace
