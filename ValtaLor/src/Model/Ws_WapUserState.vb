' Holds the state kept for one user: a Long uid, a page number, and the title, URL and time of the
' last entry. Each write-only property copies its value into a private field.
Imports System
Namespace Model
    Public Class Ws_WapUserState
        Public Sub New()
        End Sub
        Public WriteOnly Property uid() As Long
            Set(ByVal Value As Long)
                _uid = Value
            End Set
        End Property
        Private _uid As Long
        Public WriteOnly Property pagenum() As Integer
            Set(ByVal Value As Integer)
                _pagenum = Value
            End Set
        End Property
        ''' <summary>
        ''' _pagenum starts at 500 rather than 0, so a state object whose pagenum was never set
        ''' still carries 500.
        ''' </summary>
        Private _pagenum As Integer = 500
        Public WriteOnly Property lasttitle() As String
            Set(ByVal Value As String)
                _lasttitle = Value
            End Set
        End Property
        Private _lasttitle As String
        Public WriteOnly Property lasturl() As String
            Set(ByVal Value As String)
                _lasturl = Value
            End Set
        End Property
        Private _lasturl As String
        Public WriteOnly Property lasttime() As Date
            Set(ByVal Value As Date)
                _lasttime = Value
            End Set
        End Property
        Private _lasttime As Date
    End Class
End Namespace
