Public Class kyw
End Class
