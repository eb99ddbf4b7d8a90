''' <summary>
''' Holds one software path string, which stays Nothing until the property is set.
''' </summary>
Public Class ZalvoNix
    Dim _SoftPath As string 
    Public Property SoftPath() As string
            Get
                Return _SoftPath
            End Get
            Set(ByVal Value As String)
                _SoftPath = Value
            End Set
        End Property
End Class
