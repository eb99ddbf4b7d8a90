' Declares an empty class whose only member is a parameterless constructor.
Namespace Provider
    Public Class Money

        Sub New()

        End Sub

    End Class
End Namespace
