' Records one stored file's details through write-only setters. The details are an owner id, a
' book id, a chapter id, a temporary flag, three names, a type, a size and a time. Each setter
' copies its argument into a private field with no check, and there is no getter. Fields keep
' their type defaults until set.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookAttachments
#Region " 变量定义 "
        Private _id As Long
        Private _userid As Long
        ''' <summary>
        ''' bookid is Integer while userid and chapterid are Long. This matches the Integer bookid
        ''' used by the other book classes here.
        ''' </summary>
        Private _bookid As Integer
        Private _chapterid As Long
        ''' <summary>
        ''' filetemp starts False, so a file counts as non-temporary until the setter passes True.
        ''' </summary>
        Private _filetemp As Boolean
        Private _filepath As String
        Private _filename As String
        Private _filetype As String
        Private _fileoldname As String
        ''' <summary>
        ''' filesize is Integer, so its ceiling is 2,147,483,647. Narrowing a larger Long with CInt
        ''' throws OverflowException before the setter runs.
        ''' </summary>
        Private _filesize As Integer
        ''' <summary>
        ''' An unset filetime keeps the Date default of midnight on 1 January of year 1, not the
        ''' current time.
        ''' </summary>
        Private _filetime As Date
#End Region

#Region " 属性 "
        Public WriteOnly Property id() As Long
            Set(ByVal Value As Long)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property userid() As Long
            Set(ByVal Value As Long)
                _userid = Value
            End Set
        End Property
        Public WriteOnly Property bookid() As Integer
            Set(ByVal Value As Integer)
                _bookid = Value
            End Set
        End Property
        Public WriteOnly Property chapterid() As Long
            Set(ByVal Value As Long)
                _chapterid = Value
            End Set
        End Property
        Public WriteOnly Property filetemp() As Boolean
            Set(ByVal Value As Boolean)
                _filetemp = Value
            End Set
        End Property
        Public WriteOnly Property filepath() As String
            Set(ByVal Value As String)
                _filepath = Value
            End Set
        End Property
        Public WriteOnly Property filename() As String
            Set(ByVal Value As String)
                _filename = Value
            End Set
        End Property
        Public WriteOnly Property filetype() As String
            Set(ByVal Value As String)
                _filetype = Value
            End Set
        End Property
        Public WriteOnly Property fileoldname() As String
            Set(ByVal Value As String)
                _fileoldname = Value
            End Set
        End Property
        Public WriteOnly Property filesize() As Integer
            Set(ByVal Value As Integer)
                _filesize = Value
            End Set
        End Property
        Public WriteOnly Property filetime() As Date
            Set(ByVal Value As Date)
                _filetime = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
