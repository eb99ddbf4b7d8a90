' Stores an id, an adstitle and an adsurl in private fields through setter-only properties, after
' InfaceValtaLor.Startup has run once for the class.
Namespace Model

#Region "Ws_NetSql.Ws_AdsText"
''' <summary>
''' Ws_NetSql.Ws_AdsText
''' </summary>
Public Class Ws_AdsText
    Public WriteOnly Property id() As Integer
        Set(ByVal Value As Integer)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property adstitle() As string
        Set(ByVal Value As string)
            _adstitle = Value
        End Set
    End Property
    Public WriteOnly Property adsurl() As string
        Set(ByVal Value As string)
            _adsurl = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Integer
    Private _adstitle As String
    ''' <summary>
    ''' Stays Nothing until adsurl is set; the setter accepts any string without checking its form.
    ''' </summary>
    Private _adsurl As String
#End Region

End Class
#End Region

End Namespace
