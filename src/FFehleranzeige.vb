Public Class FFehleranzeige
End Class
