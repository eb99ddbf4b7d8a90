' Stores four values (id, adsclass, adstitle and adstext) through setter-only properties; the
' shared constructor runs InfaceValtaLor.Startup before the class is first used.
Namespace Model

#Region "Ws_NetSql.Ws_AdsTou"
''' <summary>
''' Ws_NetSql.Ws_AdsTou
''' </summary>
Public Class Ws_AdsTou
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property adsclass() As string
        Set(ByVal Value As string)
            _adsclass = Value
        End Set
    End Property
    Public WriteOnly Property adstitle() As string
        Set(ByVal Value As string)
            _adstitle = Value
        End Set
    End Property
    ''' <summary>
    ''' Any string, including Nothing, is kept unchanged; nothing here trims it or limits its
    ''' length.
    ''' </summary>
    Public WriteOnly Property adstext() As string
        Set(ByVal Value As string)
            _adstext = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _adsclass As String
    Private _adstitle As String
    Private _adstext As String
#End Region

End Class
#End Region

End Namespace
