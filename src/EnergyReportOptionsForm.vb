Public Class EnergyReportOptionsForm
End Class
