Public Class MissingItemsDialog
End Class
