Public Class LocalizedForm
End Class
