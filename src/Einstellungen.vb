Public Class Einstellungen
End Class
