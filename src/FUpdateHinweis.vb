Public Class FUpdateHinweis
End Class
