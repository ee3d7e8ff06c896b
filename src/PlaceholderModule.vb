''' <summary>
''' Holds one public sub with an empty body, so calling it does nothing.
''' </summary>
Module PlaceholderModule
    Public Sub Reserved()
    End Sub
End Module
