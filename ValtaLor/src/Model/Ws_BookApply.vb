Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    ''' <summary>
    ''' Write-only application record. rtitle, username and booktitle are stored copies beside rid,
    ''' userid and bookid, not derived from them.
    ''' </summary>
    Public Class Ws_BookApply
#Region " 变量定义 "
        ''' <summary>
        ''' id, rid and bookid are Integer while userid is Long. A Long above 2,147,483,647 cannot
        ''' be passed to the three Integer setters without overflowing.
        ''' </summary>
        Private _id As Integer
        Private _rid As Integer
        Private _rtitle As String
        Private _userid As Long
        Private _username As String
        Private _bookid As Integer
        Private _booktitle As String
        ''' <summary>
        ''' applyaddtime takes any Date, including Date.MinValue. No time zone or DateTimeKind is
        ''' enforced when it is set.
        ''' </summary>
        Private _applyaddtime As Date
        ''' <summary>
        ''' applystate is Int16, range -32,768 to 32,767.
        ''' </summary>
        Private _applystate As Int16
        ''' <summary>
        ''' applypasstime and applyaddtime both default to Date.MinValue, and nothing here requires
        ''' one to come after the other.
        ''' </summary>
        Private _applypasstime As Date
#End Region

#Region " 属性 "
        ''' <summary>
        ''' Every setter below assigns one field and returns. None validates its argument or changes
        ''' another field.
        ''' </summary>
        Public WriteOnly Property id() As Integer
            Set(ByVal Value As Integer)
                _id = Value
            End Set
        End Property
        Public WriteOnly Property rid() As Integer
            Set(ByVal Value As Integer)
                _rid = Value
            End Set
        End Property
        Public WriteOnly Property rtitle() As String
            Set(ByVal Value As String)
                _rtitle = Value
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
        Public WriteOnly Property applyaddtime() As Date
            Set(ByVal Value As Date)
                _applyaddtime = Value
            End Set
        End Property
        ''' <summary>
        ''' An Integer argument outside the Int16 range overflows when it is converted for this
        ''' setter, so it is rejected rather than clipped.
        ''' </summary>
        Public WriteOnly Property applystate() As Int16
            Set(ByVal Value As Int16)
                _applystate = Value
            End Set
        End Property
        ''' <summary>
        ''' Setting applypasstime leaves applystate unchanged, and setting applystate does not stamp
        ''' applypasstime. A caller who wants both must set both.
        ''' </summary>
        Public WriteOnly Property applypasstime() As Date
            Set(ByVal Value As Date)
                _applypasstime = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
