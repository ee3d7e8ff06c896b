''' <summary>
''' Images of the program's buttons. The bitmaps themselves are not in the repository (the
''' AppResources getters look them up under hidden names), so this one is empty as well.
''' </summary>
Module ImageResources

    Friend Function CancelButtonImage() As System.Drawing.Bitmap
        Return Nothing
    End Function

End Module
