Public Class OptionsDialog2
End Class
