''' <summary>
''' Shows the Einstellungen form modally, blocking until it closes.
''' </summary>
Module DialogLauncher
    Public Sub OpenDialog()

        My.Forms.Einstellungen.ShowDialog()
    End Sub

End Module
