Public Class PriceCheckForm

End Class
