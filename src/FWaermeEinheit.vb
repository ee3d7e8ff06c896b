Public Class FWaermeEinheit

End Class
