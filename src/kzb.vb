Public Class kzb
End Class
