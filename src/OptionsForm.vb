Public Class OptionsForm
End Class
