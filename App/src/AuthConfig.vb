''' <summary>
''' Exposes RegisterOpenAuth, whose body is empty, so calling it registers nothing.
''' </summary>
Public Module AuthConfig
    Sub RegisterOpenAuth()

    End Sub
End Module
