Public Class FLastgaenge

End Class
