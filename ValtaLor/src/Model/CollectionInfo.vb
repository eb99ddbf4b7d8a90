' Groups nineteen settings behind write-only properties. Each setter stores its argument unchanged
' in the matching private field, and no getter exists, so only code inside this class can read the
' values back. The fields split into three strings, three Long identifiers, four Integer values
' and nine Boolean switches. Each field keeps its type default until its setter runs: Nothing for
' strings, 0 for numbers and False for switches.
Imports System.Data.SqlClient
Imports ValtaLor.Data.Provider

Namespace Model
    Public Class CollectionInfo

#Region " 变量定义 "
        ''' <summary>
        ''' The bracketed names are escaped identifiers for the same System types as the String,
        ''' Integer and Boolean used by the properties, so every setter assigns without any
        ''' conversion.
        ''' </summary>
        Private _Action As [String]
        Private _aid As [String]
        Private _aurl As [String]
        ''' <summary>
        ''' The Long fields hold any 64-bit value, including zero and negatives, because no setter
        ''' checks ranges.
        ''' </summary>
        Private _sid As Long
        Private _eid As Long
        Private _rbid As Long
        ''' <summary>
        ''' These Int32 fields take any 32-bit value as given, and a field that is never set reads
        ''' as 0.
        ''' </summary>
        Private _CollectionState As [Int32]
        Private _ChapterNum As [Int32]
        Private _RuleID As [Int32]
        Private _x As [Int32]
        ''' <summary>
        ''' All nine switches start False, so a switch is on only after its setter receives True.
        ''' </summary>
        Private _ReCollect As [Boolean]
        Private _GetIndexImg As [Boolean]
        Private _GetImg As [Boolean]
        Private _JumpBook As [Boolean]
        Private _StateBook As [Boolean]
        Private _MakeWith As [Boolean]
        Private _MakeReadAll As [Boolean]
        Private _MakeChapter As [Boolean]
        Private _Cb As [Boolean]
#End Region

#Region " 属性 "
        ''' <summary>
        ''' String setters store the reference they are passed, and Nothing is accepted and stored
        ''' as Nothing.
        ''' </summary>
        Public WriteOnly Property Action() As String
            Set(ByVal Value As String)
                _Action = Value
            End Set
        End Property
        Public WriteOnly Property aid() As String
            Set(ByVal Value As String)
                _aid = Value
            End Set
        End Property
        Public WriteOnly Property aurl() As String
            Set(ByVal Value As String)
                _aurl = Value
            End Set
        End Property
        Public WriteOnly Property sid() As Long
            set(ByVal Value As Long)
                _sid = Value
            End Set
        End Property
        Public WriteOnly Property eid() As Long
            set(ByVal Value As Long)
                _eid = Value
            End Set
        End Property
        Public WriteOnly Property rbid() As Long
            set(ByVal Value As Long)
                _rbid = Value
            End Set
        End Property
        Public WriteOnly Property CollectionState() As Integer
            set(ByVal Value As Integer)
                _CollectionState = Value
            End Set
        End Property
        Public WriteOnly Property ChapterNum() As Integer
            set(ByVal Value As Integer)
                _ChapterNum = Value
            End Set
        End Property
        Public WriteOnly Property RuleID() As Integer
            set(ByVal Value As Integer)
                _RuleID = Value
            End Set
        End Property
        Public WriteOnly Property x() As Integer
            set(ByVal Value As Integer)
                _x = Value
            End Set
        End Property
        Public WriteOnly Property ReCollect() As Boolean
            set(ByVal Value As Boolean)
                _ReCollect = Value
            End Set
        End Property
        Public WriteOnly Property GetIndexImg() As Boolean
            set(ByVal Value As Boolean)
                _GetIndexImg = Value
            End Set
        End Property
        Public WriteOnly Property GetImg() As Boolean
            set(ByVal Value As Boolean)
                _GetImg = Value
            End Set
        End Property
        Public WriteOnly Property JumpBook() As Boolean
            set(ByVal Value As Boolean)
                _JumpBook = Value
            End Set
        End Property
        Public WriteOnly Property StateBook() As Boolean
            set(ByVal Value As Boolean)
                _StateBook = Value
            End Set
        End Property
        Public WriteOnly Property MakeWith() As Boolean
            set(ByVal Value As Boolean)
                _MakeWith = Value
            End Set
        End Property
        Public WriteOnly Property MakeReadAll() As Boolean
            set(ByVal Value As Boolean)
                _MakeReadAll = Value
            End Set
        End Property
        Public WriteOnly Property MakeChapter() As Boolean
            set(ByVal Value As Boolean)
                _MakeChapter = Value
            End Set
        End Property
        Public WriteOnly Property Cb() As Boolean
            set(ByVal Value As Boolean)
                _Cb = Value
            End Set
        End Property
#End Region
    End Class
End Namespace
