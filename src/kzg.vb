Public Class kzg
End Class
