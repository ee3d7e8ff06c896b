Public Class FLastgangDetails

End Class
