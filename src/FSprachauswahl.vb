Public Class FSprachauswahl
End Class
