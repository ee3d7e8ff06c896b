Public Class kxv
End Class
