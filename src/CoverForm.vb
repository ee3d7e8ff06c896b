Public Class CoverForm
End Class
