Public Class FIndex

End Class
