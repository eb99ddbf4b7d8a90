' Holds one message record: fuserid and fusername, tuserid and tusername, a title, text, time and
' a megread flag. Each value goes through a setter-only property into a private field, and
' InfaceValtaLor.Startup runs once before the class is first used.
Namespace Model
#Region "Ws_NetSql.Ws_UserMeg"
''' <summary>
''' Ws_NetSql.Ws_UserMeg
''' </summary>
Public Class Ws_UserMeg
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    ''' <summary>
    ''' fuserid and tuserid are Long while id is an Integer; equal f and t ids are not rejected.
    ''' </summary>
    Public WriteOnly Property fuserid() As long
        Set(ByVal Value As long)
            _fuserid = Value
        End Set
    End Property
    Public WriteOnly Property fusername() As string
        Set(ByVal Value As string)
            _fusername = Value
        End Set
    End Property
    Public WriteOnly Property tuserid() As long
        Set(ByVal Value As long)
            _tuserid = Value
        End Set
    End Property
    Public WriteOnly Property tusername() As string
        Set(ByVal Value As string)
            _tusername = Value
        End Set
    End Property
    Public WriteOnly Property megtitle() As string
        Set(ByVal Value As string)
            _megtitle = Value
        End Set
    End Property
    Public WriteOnly Property megtext() As string
        Set(ByVal Value As string)
            _megtext = Value
        End Set
    End Property
    ''' <summary>
    ''' _megtime stays DateTime.MinValue until set.
    ''' </summary>
    Public WriteOnly Property megtime() As DateTime
        Set(ByVal Value As DateTime)
            _megtime = Value
        End Set
    End Property
    ''' <summary>
    ''' _megread is False unless the setter is called with True.
    ''' </summary>
    Public WriteOnly Property megread() As Boolean
        Set(ByVal Value As Boolean)
            _megread = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _fuserid As Long
    Private _fusername As String
    Private _tuserid As Long
    Private _tusername As String
    Private _megtitle As String
    Private _megtext As String
    Private _megtime As DateTime
    Private _megread As Boolean
#End Region

End Class
#End Region
End Namespace
