''' <summary>
''' Holds SQL connection values, a VIP ticket switch and time, a hit-clearing time, service
''' registration, a software path, report saving and a root path, all as plain mutable properties.
''' Each property reads and writes its own private field directly, with no validation, events or
''' saving to storage, so a value stays exactly as assigned until it is set again.
''' </summary>
Public Class Config
    ''' <summary>
    ''' SqlClass starts as True, while every other Boolean switch in this class starts as False.
    ''' </summary>
    Dim _SqlClass As Boolean = True
        Dim _SqlHost As String = "(local)"
        Dim _SqlName As String = "sa"
        ''' <summary>
        ''' With no initializer, SqlPass, SqlDataBase and SoftPath read as Nothing until assigned,
        ''' not as empty strings, so callers must handle Nothing before using them.
        ''' </summary>
        Dim _SqlPass As String
        Dim _SqlDataBase As String
        Dim _VipTicket As Boolean = False
        ''' <summary>
        ''' Both time values start at 0, and their setters store any Integer unchanged, including
        ''' negative numbers.
        ''' </summary>
        Dim _VipTicketTime As Integer = 0
        Dim _ClearHitsTime As Integer = 0
        Dim _ServiceReg As Boolean = False
        Dim _SoftPath As String
        Dim _SaveReport As Boolean = False
        ''' <summary>
        ''' RootUrl starts as a drive root path, "E:\", rather than a web address, even though the
        ''' property is named Url.
        ''' </summary>
        Dim _RootUrl As String = "E:\"
        Public Property SqlClass() As Boolean
            Get
                Return _SqlClass
            End Get
            Set(ByVal Value As Boolean)
                _SqlClass = Value
            End Set
        End Property
        Public Property SqlHost() As String
            Get
                Return _SqlHost
            End Get
            Set(ByVal Value As String)
                _SqlHost = Value
            End Set
        End Property
        Public Property SqlName() As String
            Get
                Return _SqlName
            End Get
            Set(ByVal Value As String)
                _SqlName = Value
            End Set
        End Property
        Public Property SqlPass() As String
            Get
                Return _SqlPass
            End Get
            Set(ByVal Value As String)
                _SqlPass = Value
            End Set
        End Property
        Public Property SqlDataBase() As String
            Get
                Return _SqlDataBase
            End Get
            Set(ByVal Value As String)
                _SqlDataBase = Value
            End Set
        End Property
        Public Property RootUrl() As String
            Get
                Return _RootUrl
            End Get
            Set(ByVal Value As String)
                _RootUrl = Value
            End Set
        End Property
        Public Property VipTicket() As Boolean
            Get
                Return _VipTicket
            End Get
            Set(ByVal Value As Boolean)
                _VipTicket = Value
            End Set
        End Property
        Public Property VipTicketTime() As Integer
            Get
                Return _VipTicketTime
            End Get
            Set(ByVal Value As Integer)
                _VipTicketTime = Value
            End Set
        End Property
        Public Property ClearHitsTime() As Integer
            Get
                Return _ClearHitsTime
            End Get
            Set(ByVal Value As Integer)
                _ClearHitsTime = Value
            End Set
        End Property
        Public Property ServiceReg() As Boolean
            Get
                Return _ServiceReg
            End Get
            Set(ByVal Value As Boolean)
                _ServiceReg = Value
            End Set
        End Property
        ''' <summary>
        ''' The setter stores Nothing or an empty string as given, so code that builds paths from
        ''' SoftPath must check the value first.
        ''' </summary>
        Public Property SoftPath() As string
            Get
                Return _SoftPath
            End Get
            Set(ByVal Value As String)
                _SoftPath = Value
            End Set
        End Property
        Public Property SaveReport() As Boolean
            Get
                Return _SaveReport
            End Get
            Set(ByVal Value As Boolean)
                _SaveReport = Value
            End Set
        End Property
End Class 
