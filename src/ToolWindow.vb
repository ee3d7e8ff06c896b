Public Class ToolWindow
End Class
