Public Class AboutDialog
End Class
