Namespace Data.Factory

Partial Public MustInherit Class Ws

    ''' <summary>
    ''' Creates the provider type that the appSettings key WsProvider names, as OleDbs and Oracles
    ''' read their settings. With none named, objProvider stays Nothing.
    ''' </summary>
    Private Shared Sub CreateProvider()
        Dim TypeName As String = System.Configuration.ConfigurationSettings.AppSettings("WsProvider")
        If Not String.IsNullOrEmpty(TypeName) Then
            objProvider = CType(Activator.CreateInstance(Type.GetType(TypeName, True)), Ws)
        End If
    End Sub

End Class
End Namespace
