Public Class GetToolWindow
End Class
