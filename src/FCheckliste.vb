Public Class FCheckliste
End Class
