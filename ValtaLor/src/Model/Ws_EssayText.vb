' Stores one essaytext string with an id and an essayid, both Long, through setter-only
' properties, after InfaceValtaLor.Startup has run once.
Namespace Model

#Region "Ws_NetSql.Ws_EssayText"
''' <summary>
''' Ws_NetSql.Ws_EssayText
''' </summary>
Public Class Ws_EssayText
    Public WriteOnly Property id() As long
        Set(ByVal Value As long)
            _id = Value
        End Set
    End Property
    Public WriteOnly Property essayid() As long
        Set(ByVal Value As long)
            _essayid = Value
        End Set
    End Property
    ''' <summary>
    ''' The text is kept whole; no length limit or trimming applies in this class.
    ''' </summary>
    Public WriteOnly Property essaytext() As string
        Set(ByVal Value As string)
            _essaytext = Value
        End Set
    End Property

    Shared Sub New()
        InfaceValtaLor.Startup()
    End Sub

#Region "Private fields"
    Private _id As Long
    Private _essayid As Long
    Private _essaytext As String
#End Region

End Class
#End Region

End Namespace
