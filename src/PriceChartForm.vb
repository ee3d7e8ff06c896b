Public Class PriceChartForm
End Class
