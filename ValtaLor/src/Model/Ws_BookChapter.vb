' Describes one chapter entry through write-only setters. It holds the chapter's own id, the
' owning book's id and title, a volume id and name, the chapter's title, type, count, time and
' order, and five Boolean flags. Each setter copies its argument into a private field with no
' validation or cross-checking, so the book id and title, for example, can disagree. No getter
' exists.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class Ws_BookChapter
#Region " 变量定义 "
        Private _id As Long
        ''' <summary>
        ''' bookid is Integer, the same as Ws_BookList's id, so a book id copied from there needs no
        ''' narrowing.
        ''' </summary>
        Private _bookid As Integer
        Private _booktitle As String
        ''' <summary>
        ''' nclassid is Long here, while Ws_BookList declares its nclassid as Integer. Copying this
        ''' value into that class narrows it, and values above 2,147,483,647 overflow.
        ''' </summary>
        Private _nclassid As Long
        Private _nclass As String
        Private _booktexttitle As String
        Private _booktexttype As String
        ''' <summary>
        ''' The five Boolean flags (vip, onoff, temp, free, img) all start False until set.
        ''' </summary>
        Private _booktextvip As Boolean
        Private _booktextnum As Integer
        ''' <summary>
        ''' An unset booktexttime keeps the Date default of year 1, midnight.
        ''' </summary>
        Private _booktexttime As Date
        Private _booktextonoff As Boolean
        Private _booktexttemp As Boolean
        Private _booktextfree As Boolean
        ''' <summary>
        ''' booktextorder defaults to 0, so chapters whose order is never set all share order 0.
        ''' </summary>
        Private _booktextorder As Integer
        Private _booktextimg As Boolean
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
        Public WriteOnly Property booktitle() As String
            Set(ByVal Value As String)
                _booktitle = Value
            End Set
        End Property
        Public WriteOnly Property nclassid() As Long
            Set(ByVal Value As Long)
                _nclassid = Value
            End Set
        End Property
        Public WriteOnly Property nclass() As String
            Set(ByVal Value As String)
                _nclass = Value
            End Set
        End Property
        Public WriteOnly Property booktexttitle() As String
            Set(ByVal Value As String)
                _booktexttitle = Value
            End Set
        End Property
        Public WriteOnly Property booktexttype() As String
            Set(ByVal Value As String)
                _booktexttype = Value
            End Set
        End Property
        Public WriteOnly Property booktextvip() As Boolean
            Set(ByVal Value As Boolean)
                _booktextvip = Value
            End Set
        End Property
        Public WriteOnly Property booktextnum() As Integer
            Set(ByVal Value As Integer)
                _booktextnum = Value
            End Set
        End Property
        Public WriteOnly Property booktexttime() As Date
            Set(ByVal Value As Date)
                _booktexttime = Value
            End Set
        End Property
        Public WriteOnly Property booktextonoff() As Boolean
            Set(ByVal Value As Boolean)
                _booktextonoff = Value
            End Set
        End Property
        Public WriteOnly Property booktexttemp() As Boolean
            Set(ByVal Value As Boolean)
                _booktexttemp = Value
            End Set
        End Property
        Public WriteOnly Property booktextfree() As Boolean
            Set(ByVal Value As Boolean)
                _booktextfree = Value
            End Set
        End Property
        Public WriteOnly Property booktextorder() As Integer
            Set(ByVal Value As Integer)
                _booktextorder = Value
            End Set
        End Property
        Public WriteOnly Property booktextimg() As Boolean
            Set(ByVal Value As Boolean)
                _booktextimg = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
