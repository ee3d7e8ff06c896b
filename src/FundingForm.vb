Public Class FundingForm

End Class
