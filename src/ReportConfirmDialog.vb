Public Class ReportConfirmDialog
End Class
