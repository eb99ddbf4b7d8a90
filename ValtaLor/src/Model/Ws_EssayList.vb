' Holds one essay record. It carries category ids and names at two levels, a Specialid and title,
' and the essay's title, image, text and HTML. It also has four hit counters, four recommend
' counters, writer, flags, time, checker fields and corpus ids. Every value comes in through a
' setter-only property and is copied into a private field of the same type; nothing is computed,
' validated or read back here. Ids sit beside names (tclassid/tclass, nclassid/nclass,
' Specialid/Specialtitle, essaywriterid/essaywriter, corpusid/corpustitle), and the class never
' checks that a pair matches. The shared constructor runs InfaceValtaLor.Startup once before first
' use.
Namespace Model
#Region "Ws_NetSql.Ws_EssayList"
''' <summary>
''' Ws_NetSql.Ws_EssayList
''' </summary>
Public Class Ws_EssayList
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' tclassid and nclassid are Integer while id is Long, so a category id must fit the Integer
    ''' range.
    ''' </summary>
    Public WriteOnly Property tclassid() As Integer
        Set(ByVal Value As Integer)
            _tclassid = Value
        End Set
    End Property
    Public WriteOnly Property tclass() As string
        Set(ByVal Value As string)
            _tclass = Value
        End Set
    End Property
    Public WriteOnly Property nclassid() As Integer
        Set(ByVal Value As Integer)
            _nclassid = Value
        End Set
    End Property
    Public WriteOnly Property nclass() As string
        Set(ByVal Value As string)
            _nclass = Value
        End Set
    End Property
    Public WriteOnly Property Specialid() As Integer
        Set(ByVal Value As Integer)
            _Specialid = Value
        End Set
    End Property
    Public WriteOnly Property Specialtitle() As string
        Set(ByVal Value As string)
            _Specialtitle = Value
        End Set
    End Property
    Public WriteOnly Property essaytitle() As string
        Set(ByVal Value As string)
            _essaytitle = Value
        End Set
    End Property
    Public WriteOnly Property essayimg() As string
        Set(ByVal Value As string)
            _essayimg = Value
        End Set
    End Property
    Public WriteOnly Property essaytext() As string
        Set(ByVal Value As string)
            _essaytext = Value
        End Set
    End Property
    ''' <summary>
    ''' essayhits and essaymhits are Long, but essayzhits and essaydhits are Integer. A count of
    ''' 3000000000 fits only the first two; converting it for the others throws OverflowException.
    ''' </summary>
    Public WriteOnly Property essayhits() As long
        Set(ByVal Value As long)
            _essayhits = Value
        End Set
    End Property
    Public WriteOnly Property essaymhits() As long
        Set(ByVal Value As long)
            _essaymhits = Value
        End Set
    End Property
    Public WriteOnly Property essayzhits() As Integer
        Set(ByVal Value As Integer)
            _essayzhits = Value
        End Set
    End Property
    Public WriteOnly Property essaydhits() As Integer
        Set(ByVal Value As Integer)
            _essaydhits = Value
        End Set
    End Property
    ''' <summary>
    ''' The recommend counters repeat the same split: essayrecom and essaymrecom are Long,
    ''' essayzrecom and essaydrecom are Integer.
    ''' </summary>
    Public WriteOnly Property essayrecom() As long
        Set(ByVal Value As long)
            _essayrecom = Value
        End Set
    End Property
    Public WriteOnly Property essaymrecom() As long
        Set(ByVal Value As long)
            _essaymrecom = Value
        End Set
    End Property
    Public WriteOnly Property essayzrecom() As Integer
        Set(ByVal Value As Integer)
            _essayzrecom = Value
        End Set
    End Property
    Public WriteOnly Property essaydrecom() As Integer
        Set(ByVal Value As Integer)
            _essaydrecom = Value
        End Set
    End Property
    Public WriteOnly Property essaywriterid() As long
        Set(ByVal Value As long)
            _essaywriterid = Value
        End Set
    End Property
    Public WriteOnly Property essaywriter() As string
        Set(ByVal Value As string)
            _essaywriter = Value
        End Set
    End Property
    ''' <summary>
    ''' essayhtml and essaytext are separate strings; setting one leaves the other as it was.
    ''' </summary>
    Public WriteOnly Property essayhtml() As string
        Set(ByVal Value As string)
            _essayhtml = Value
        End Set
    End Property
    ''' <summary>
    ''' essayonoff, essaytemp, essaytop and essaytj each start False until set.
    ''' </summary>
    Public WriteOnly Property essayonoff() As Boolean
        Set(ByVal Value As Boolean)
            _essayonoff = Value
        End Set
    End Property
    Public WriteOnly Property essaytemp() As Boolean
        Set(ByVal Value As Boolean)
            _essaytemp = Value
        End Set
    End Property
    Public WriteOnly Property essaysq() As string
        Set(ByVal Value As string)
            _essaysq = Value
        End Set
    End Property
    Public WriteOnly Property essaytop() As Boolean
        Set(ByVal Value As Boolean)
            _essaytop = Value
        End Set
    End Property
    Public WriteOnly Property essaytj() As Boolean
        Set(ByVal Value As Boolean)
            _essaytj = Value
        End Set
    End Property
    ''' <summary>
    ''' essayxin is a Short, range -32768 to 32767; a larger number, for example CShort(40000),
    ''' throws OverflowException before the setter runs.
    ''' </summary>
    Public WriteOnly Property essayxin() As Short
        Set(ByVal Value As Short)
            _essayxin = Value
        End Set
    End Property
    ''' <summary>
    ''' Until set, _essaytime is DateTime.MinValue.
    ''' </summary>
    Public WriteOnly Property essaytime() As DateTime
        Set(ByVal Value As DateTime)
            _essaytime = Value
        End Set
    End Property
    Public WriteOnly Property essaycheckuser() As string
        Set(ByVal Value As string)
            _essaycheckuser = Value
        End Set
    End Property
    Public WriteOnly Property essaychecktext() As string
        Set(ByVal Value As string)
            _essaychecktext = Value
        End Set
    End Property
    Public WriteOnly Property corpusid() As Integer
        Set(ByVal Value As Integer)
            _corpusid = Value
        End Set
    End Property
    Public WriteOnly Property corpustitle() As string
        Set(ByVal Value As string)
            _corpustitle = Value
        End Set
    End Property
    ''' <summary>
    ''' corpusnid is Long though corpusid is Integer, so the two accept different ranges.
    ''' </summary>
    Public WriteOnly Property corpusnid() As long
        Set(ByVal Value As long)
            _corpusnid = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs once, before the first instance or shared member use. A failure in Startup makes every
    ''' later use of Ws_EssayList throw TypeInitializationException.
    ''' </summary>
    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    ''' <summary>
    ''' All fields start at their type defaults: 0 for numbers, False for Booleans, Nothing for
    ''' strings and DateTime.MinValue for _essaytime.
    ''' </summary>
    Private _id As Long
    Private _tclassid As Integer
    Private _tclass As String
    Private _nclassid As Integer
    Private _nclass As String
    Private _Specialid As Integer
    Private _Specialtitle As String
    Private _essaytitle As String
    Private _essayimg As String
    Private _essaytext As String
    Private _essayhits As Long
    Private _essaymhits As Long
    Private _essayzhits As Integer
    Private _essaydhits As Integer
    Private _essayrecom As Long
    Private _essaymrecom As Long
    Private _essayzrecom As Integer
    Private _essaydrecom As Integer
    Private _essaywriterid As Long
    Private _essaywriter As String
    Private _essayhtml As String
    Private _essayonoff As Boolean
    Private _essaytemp As Boolean
    Private _essaysq As String
    Private _essaytop As Boolean
    Private _essaytj As Boolean
    Private _essayxin As Short
    Private _essaytime As DateTime
    Private _essaycheckuser As String
    Private _essaychecktext As String
    Private _corpusid As Integer
    Private _corpustitle As String
    Private _corpusnid As Long
#End Region

End Class
#End Region
End Namespace
