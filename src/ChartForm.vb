Public Class ChartForm
End Class
