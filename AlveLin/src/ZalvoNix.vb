''' <summary>
''' Loaded from ZalvoNix.xml. SoftPath is the folder for Config.xml and Log.txt.
''' </summary>
Public Class ZalvoNix
    Private _SoftPath As String
    Public Property SoftPath() As String
        Get
            Return _SoftPath
        End Get
        Set(ByVal Value As String)
            _SoftPath = Value
        End Set
    End Property
End Class
