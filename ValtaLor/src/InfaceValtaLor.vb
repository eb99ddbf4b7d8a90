Namespace Global
''' <summary>
''' Called from the shared constructor of each page, control and model type; holds nothing, so
''' it may be called any number of times in one application.
''' </summary>
Public NotInheritable Class InfaceValtaLor
    Public Shared Sub Startup()
    End Sub
End Class
End Namespace
