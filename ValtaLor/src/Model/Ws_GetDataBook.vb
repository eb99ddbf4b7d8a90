Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    ''' <summary>
    ''' Write-only record with dataid/datatitle, bookid/booktitle and getbookid as separate fields.
    ''' Setting one never fills another.
    ''' </summary>
    Public Class Ws_GetDataBook

#Region " 变量定义 "
        ''' <summary>
        ''' id, dataid, bookid and getbookid are all Integer, each 0 until set, and each accepts
        ''' negative values.
        ''' </summary>
        Private _id As Integer
        Private _dataid As Integer
        Private _datatitle As String
        Private _bookid As Integer
        Private _booktitle As String
        ''' <summary>
        ''' geturl and readtexturl are plain strings. Their setters do not parse, trim or check them
        ''' as URIs.
        ''' </summary>
        Private _geturl As String
        Private _getbookid As Integer
        Private _readtexturl As String
        ''' <summary>
        ''' GetExe stays False until set.
        ''' </summary>
        Private _GetExe As Boolean


#End Region

#Region " 属性 "
        ''' <summary>
        ''' Each setter here assigns one field and nothing more. With no getters, no member of this
        ''' class returns a stored value.
        ''' </summary>
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property dataid() As Integer
            Set(ByVal Value As Integer)
                _dataid = Value
            End Set
        End Property
        Public WriteOnly Property datatitle() As String
            Set(ByVal Value As String)
                _datatitle = Value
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
        Public WriteOnly Property geturl() As String
            Set(ByVal Value As String)
                _geturl = Value
            End Set
        End Property
        ''' <summary>
        ''' The lower-case set is the same keyword, because Visual Basic keywords ignore case.
        ''' </summary>
        Public WriteOnly Property getbookid() As Integer
            set(ByVal Value As Integer)
                _getbookid = Value
            End Set
        End Property
        Public WriteOnly Property readtexturl() As String
            Set(ByVal Value As String)
                _readtexturl = Value
            End Set
        End Property
        ''' <summary>
        ''' Visual Basic names ignore case, so a caller writing getexe reaches this same property.
        ''' </summary>
        Public WriteOnly Property GetExe() As Boolean
            Set(ByVal Value As Boolean)
                _GetExe = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
